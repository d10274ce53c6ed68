' Saves and loads the controller's settings as a fixed-layout binary file named by sSysFileName,
' mirroring global setting variables held elsewhere. The module-level records rHeader, rPATCfg and
' rStageCfg are the shared staging area. StoreParam copies the globals into them before
' CreatePatFile or UpdatePatFile writes them out in one fixed field order. LoadPatFile reads them
' back at fixed byte positions and copies them to the globals only if every step succeeded. Each
' file routine runs under On Error Resume Next and keeps a success flag that gates every later
' block, so a failure skips the remaining reads or writes but the file is still closed.
Option Strict Off
Option Explicit On

Module FileModule
	''' <summary>
	''' Byte sizes of the three file sections. 128 + 96 puts the stage section at byte 225, and 225
	''' + 32 ends it at byte 257, matching the fixed positions LoadPatFile reads.
	''' </summary>
	Private Const HeaderLen As Integer = 128
	Private Const PATCfgLen As Integer = 96
	Private Const StageCfgLen As Integer = 32
	''' <summary>
	''' Shared records written by the save routines and filled by LoadPatFile. UpdatePatFile reuses
	''' whatever rHeader already holds for the ID, creation date and comment.
	''' </summary>
	Public rHeader As PATFileHeader
	Public rPATCfg As PATFileConfig
	Public rStageCfg As StageConfig
	''' <summary>
	''' Header section. The 6 ID bytes plus one pad byte put dCreateDate at byte 8, dUpDate at 16,
	''' the two version shorts at 24 and 26 and the serial bytes at 28.
	''' </summary>
	Public Structure PATFileHeader
		Dim sIDMsg() As Byte '6                    :プログラムID(PAT001)
		Dim dCreateDate As Date '8                 :作成年月日
		Dim dUpDate As Date '8                     :更新年月日
		Dim iVerMaj As Short '2                    :ソフトバージョン(Major)
		Dim iVerMin As Short '2                    :ソフトバージョン(minor)
		Dim sPATSerial() As Byte '17                 :ビット置換
		Dim sComment() As Byte '64                   :コメント文字列
		Dim cRSV() As Byte
	End Structure
	''' <summary>
	''' Device section, starting at byte 129. Each Boolean is stored as a 2-byte Short, so the named
	''' fields take 48 bytes before the reserved bytes.
	''' </summary>
	Public Structure PATFileConfig
		Dim lPATDefSpeedMin As Integer '4          :基本パルスレート
		Dim lPATDefSpeedMax As Integer '4          :基本パルスレート
		Dim iPATDefSpeedTime As Short '2            :基本パルスレート加速時間
		Dim lPATORGSpeedMin As Integer '4          :原点復帰パルスレート
		Dim lPATORGSpeedMax As Integer '4          :原点復帰パルスレート
		Dim iPATORGSpeedTime As Short '2            :原点復帰パルスレート加速時間
		Dim lPATJOGSpeedMin As Integer '4          :JOG運転パルスレート
		Dim lPATJOGSpeedMax As Integer '4          :JOG運転パルスレート
		Dim iPATJOGSpeedTime As Short '2            :JOG運転パルスレート加速時間
		Dim bPATStartPower As Boolean '2            :起動時電源ON設定
		Dim bPATAutoPower As Boolean '2             :自動電源OFF設定
		Dim bPATEMGStopMode As Boolean '2           :非常停止時急停止モード
		Dim bPATExtJOGMode As Boolean '2         :外部運転
		Dim bPATAutoCfgMode As Boolean '2           :自動コンフィグモード
		Dim iSIOSpeed As Short '2                      :通信設定
		Dim bSIOFlow As Boolean '2                     :通信設定
		Dim bPATJDialMode As Boolean '2          :Jogダイアル分解能設定
		Dim iPATJDialPulse As Short '2              :Jog1クリック当りパルス数
		Dim cRSV() As Byte
	End Structure
	''' <summary>
	''' Stage section, starting at byte 225. iLSMode is read as two Shorts at bytes 231 and 233.
	''' </summary>
	Public Structure StageConfig
		Dim iORGMode As Short '2                     :原点設定
		Dim lORGOffset As Integer '4                 :原点オフセット
		Dim iLSMode() As Short '                    :リミットスイッチ設定
		Dim bDirMode As Boolean '2                   :反転方向
		Dim iSplitMode As Short '2                   :パルス分割モード
		Dim iRunCurrent As Short '2                  :運転時電流値
		Dim iStopCurrent As Short '2                 :休止時電流値
		Dim iChgTime As Short '2                     :低減時間
		Dim bStageMode As Boolean
		Dim cRSV() As Byte '10                      
	End Structure
	''' <summary>
	''' Builds a fresh header and writes all three sections, asking before overwriting an existing
	''' file. Returns False if the user declines or any open or write fails.
	''' </summary>
	Function CreatePatFile() As Boolean
		
		' Errors do not jump anywhere; each block checks Err.Number itself, and the error stays
		' set until it is cleared.
		On Error Resume Next
		
		Dim bNoError As Boolean
		Dim filenum As Integer
		Dim szBuf As String
		Dim lBuf As Byte
		Dim i As Integer
		Dim lFileLen As Long
		
		' Copies the six ID characters one byte each; LoadPatFile compares these bytes against the
		' same text.
		szBuf = "PAT001"
		For i = 0 To 5
			rHeader.sIDMsg(i) = Asc(Mid(szBuf, i + 1, 1))
		Next 
		rHeader.dCreateDate = Now
		rHeader.dUpDate = Now
		rHeader.iVerMaj = PROG_VERMAJ
		rHeader.iVerMin = PROG_VERMIN
		' Without a valid connected unit, ten '0' characters stand in as the serial. Only the
		' first ten serial bytes are set here.
		If bPATValid Then
			szBuf = sPATSerial
		Else
			szBuf = "0000000000"
		End If
		For i = 0 To 9
			rHeader.sPATSerial(i) = Asc(Mid(szBuf, i + 1, 1))
		Next 
		
		' The comment is filled with spaces (32) and the reserved areas with zeros: 20 header
		' bytes, 48 device bytes and 10 stage bytes.
		For i = 0 To 63
			rHeader.sComment(i) = 32
		Next 
		For i = 0 To 19
			rHeader.cRSV(i) = 0
		Next 
		For i = 0 To 47
			rPATCfg.cRSV(i) = 0
		Next 
		For i = 0 To 9
			rStageCfg.cRSV(i) = 0
		Next 
		
		' Must run before the writes so the records hold the current global settings.
		Call StoreParam()
		
		filenum = FreeFile
		bNoError = True
		
		' FileLen is used only as an existence test. If it raises an error the file is taken as
		' absent and the error is cleared, so the later checks are not tripped. If it succeeds,
		' the overwrite prompt follows.
		lFileLen = FileLen(sSysFileName)
		If Err.Number <> 0 Then
			Err.Clear()
		Else
			If iLangMode = 0 Then
				If MsgBox("設定ファイルが既に存在します。上書きしますか？", vbCritical Or vbYesNo Or vbQuestion, "PAT-001設定ファイル書込") = MsgBoxResult.No Then
					bNoError = False
				End If
			Else
				If MsgBox("Already config file. Over write ?", vbCritical Or vbYesNo Or vbQuestion, "Store PAT-001 config file") = MsgBoxResult.No Then
					bNoError = False
				End If
			End If
		End If
		
		If bNoError Then
			' Binary mode with write access; a failed open leaves bNoError False, which skips
			' every write block.
			FileOpen(filenum, sSysFileName, OpenMode.Binary, OpenAccess.Write)
			If Err.Number <> 0 Then
				bNoError = False
			End If
		End If
		'------- Write file header
		If bNoError Then
			' Record number 1 starts the ID at byte 1. Later FilePut calls continue from the
			' current position, and the single zero byte fills byte 7 so the creation date lands
			' at byte 8.
			lBuf = 0
			FilePut(filenum, rHeader.sIDMsg, 1)
			FilePut(filenum, lBuf)
			FilePut(filenum, rHeader.dCreateDate)
			FilePut(filenum, rHeader.dUpDate)
			FilePut(filenum, rHeader.iVerMaj)
			FilePut(filenum, rHeader.iVerMin)
			FilePut(filenum, rHeader.sPATSerial)
			FilePut(filenum, rHeader.sComment)
			FilePut(filenum, rHeader.cRSV)
			If Err.Number <> 0 Then
				bNoError = False
			End If
		End If
		'------- Write pat config
		If bNoError Then
			FilePut(filenum, rPATCfg.lPATDefSpeedMin)
			FilePut(filenum, rPATCfg.lPATDefSpeedMax)
			FilePut(filenum, rPATCfg.iPATDefSpeedTime)
			FilePut(filenum, rPATCfg.lPATORGSpeedMin)
			FilePut(filenum, rPATCfg.lPATORGSpeedMax)
			FilePut(filenum, rPATCfg.iPATORGSpeedTime)
			FilePut(filenum, rPATCfg.lPATJOGSpeedMin)
			FilePut(filenum, rPATCfg.lPATJOGSpeedMax)
			FilePut(filenum, rPATCfg.iPATJOGSpeedTime)
			' CShort turns True into -1 and False into 0, writing each flag as 2 bytes to keep the
			' 48-byte field layout.
			FilePut(filenum, CShort(rPATCfg.bPATStartPower))
			FilePut(filenum, CShort(rPATCfg.bPATAutoPower))
			FilePut(filenum, CShort(rPATCfg.bPATEMGStopMode))
			FilePut(filenum, CShort(rPATCfg.bPATExtJOGMode))
			FilePut(filenum, CShort(rPATCfg.bPATAutoCfgMode))
			FilePut(filenum, rPATCfg.iSIOSpeed)
			FilePut(filenum, CShort(rPATCfg.bSIOFlow))
			FilePut(filenum, CShort(rPATCfg.bPATJDialMode))
			FilePut(filenum, rPATCfg.iPATJDialPulse)
			FilePut(filenum, rPATCfg.cRSV)
			If Err.Number <> 0 Then
				bNoError = False
			End If
		End If
		'------- Write stage config
		If bNoError Then
			FilePut(filenum, rStageCfg.iORGMode)
			FilePut(filenum, rStageCfg.lORGOffset)
			FilePut(filenum, rStageCfg.iLSMode)
			FilePut(filenum, CShort(rStageCfg.bDirMode))
			FilePut(filenum, rStageCfg.iSplitMode)
			FilePut(filenum, rStageCfg.iRunCurrent)
			FilePut(filenum, rStageCfg.iStopCurrent)
			FilePut(filenum, rStageCfg.iChgTime)
			' Written as a Boolean rather than through CShort; it still takes 2 bytes, which keeps
			' cRSV at byte 247.
			FilePut(filenum, rStageCfg.bStageMode)
			FilePut(filenum, rStageCfg.cRSV)
			If Err.Number <> 0 Then
				bNoError = False
			End If
		End If
		' Shows the runtime error text only. A declined overwrite sets bNoError False with no
		' error, so it closes silently.
		If Not bNoError And Err.Number <> 0 Then
			If iLangMode = 0 Then
				Call MsgBox(Err.Description, vbCritical, "PAT-001設定ファイル書込")
			Else
				Call MsgBox(Err.Description, vbCritical, "Store PAT-001 config file")
			End If
		End If
		
		' Close the file.
		FileClose(filenum)
		' Closing may fail when the open never succeeded; that error is cleared so it does not
		' leak to the caller.
		If Err.Number <> 0 Then
			Err.Clear()
		End If
		
		CreatePatFile = bNoError
		
	End Function
	
	''' <summary>
	''' Rewrites the existing file without the existence prompt. It refreshes only the update date,
	''' version and, when a unit is valid, the serial, so the ID, creation date and comment must
	''' already be in rHeader from an earlier load or create.
	''' </summary>
	Function UpdatePatFile() As Boolean
		
		On Error Resume Next
		
		Dim bNoError As Boolean
		Dim filenum As Integer
		Dim lBuf As Byte, i As Integer
		
		rHeader.dUpDate = Now
		rHeader.iVerMaj = PROG_VERMAJ
		rHeader.iVerMin = PROG_VERMIN
		' With no valid unit, the serial previously in rHeader is written back unchanged.
		If bPATValid Then
			For i = 0 To 9
				rHeader.sPATSerial(i) = Asc(Mid(sPATSerial, i + 1, 1))
			Next 
		End If
		Call StoreParam()
		filenum = FreeFile
		bNoError = True
		' Field order here must match CreatePatFile exactly, because LoadPatFile reads at fixed
		' positions.
		FileOpen(filenum, sSysFileName, OpenMode.Binary, OpenAccess.Write)
		If Err.Number <> 0 Then
			bNoError = False
		End If
		'------- Write file header
		If bNoError Then
			lBuf = 0
			FilePut(filenum, rHeader.sIDMsg, 1)
			FilePut(filenum, lBuf)
			FilePut(filenum, rHeader.dCreateDate)
			FilePut(filenum, rHeader.dUpDate)
			FilePut(filenum, rHeader.iVerMaj)
			FilePut(filenum, rHeader.iVerMin)
			FilePut(filenum, rHeader.sPATSerial)
			FilePut(filenum, rHeader.sComment)
			FilePut(filenum, rHeader.cRSV)
			If Err.Number <> 0 Then
				bNoError = False
			End If
		End If
		'------- Write pat config
		If bNoError Then
			FilePut(filenum, rPATCfg.lPATDefSpeedMin)
			FilePut(filenum, rPATCfg.lPATDefSpeedMax)
			FilePut(filenum, rPATCfg.iPATDefSpeedTime)
			FilePut(filenum, rPATCfg.lPATORGSpeedMin)
			FilePut(filenum, rPATCfg.lPATORGSpeedMax)
			FilePut(filenum, rPATCfg.iPATORGSpeedTime)
			FilePut(filenum, rPATCfg.lPATJOGSpeedMin)
			FilePut(filenum, rPATCfg.lPATJOGSpeedMax)
			FilePut(filenum, rPATCfg.iPATJOGSpeedTime)
			FilePut(filenum, CShort(rPATCfg.bPATStartPower))
			FilePut(filenum, CShort(rPATCfg.bPATAutoPower))
			FilePut(filenum, CShort(rPATCfg.bPATEMGStopMode))
			FilePut(filenum, CShort(rPATCfg.bPATExtJOGMode))
			FilePut(filenum, CShort(rPATCfg.bPATAutoCfgMode))
			FilePut(filenum, rPATCfg.iSIOSpeed)
			FilePut(filenum, CShort(rPATCfg.bSIOFlow))
			FilePut(filenum, CShort(rPATCfg.bPATJDialMode))
			FilePut(filenum, rPATCfg.iPATJDialPulse)
			FilePut(filenum, rPATCfg.cRSV)
			If Err.Number <> 0 Then
				bNoError = False
			End If
		End If
		'------- Write stage config
		If bNoError Then
			FilePut(filenum, rStageCfg.iORGMode)
			FilePut(filenum, rStageCfg.lORGOffset)
			FilePut(filenum, rStageCfg.iLSMode)
			FilePut(filenum, CShort(rStageCfg.bDirMode))
			FilePut(filenum, rStageCfg.iSplitMode)
			FilePut(filenum, rStageCfg.iRunCurrent)
			FilePut(filenum, rStageCfg.iStopCurrent)
			FilePut(filenum, rStageCfg.iChgTime)
			FilePut(filenum, rStageCfg.bStageMode)
			FilePut(filenum, rStageCfg.cRSV)
			If Err.Number <> 0 Then
				bNoError = False
			End If
		End If
		If Not bNoError And Err.Number <> 0 Then
			If iLangMode = 0 Then
				Call MsgBox(Err.Description, vbCritical, "PAT-001設定ファイル書込")
			Else
				Call MsgBox(Err.Description, vbCritical, "Store PAT-001 config file")
			End If
		End If
		
		' Close the file.
		FileClose(filenum)
		If Err.Number <> 0 Then
			Err.Clear()
		End If
		
		UpdatePatFile = bNoError
		
	End Function
	
	''' <summary>
	''' Copies global settings into the two records. The field pairs mirror, in reverse, the
	''' copy-out at the end of LoadPatFile; adding a setting means changing both places and the
	''' write and read lists.
	''' </summary>
	Private Sub StoreParam()
		
		'---------- PAT Config
		rPATCfg.lPATDefSpeedMin = lPATDefSpeedMin
		rPATCfg.lPATDefSpeedMax = lPATDefSpeedMax
		rPATCfg.iPATDefSpeedTime = iPATDefSpeedTime
		rPATCfg.lPATORGSpeedMin = lPATORGSpeedMin
		rPATCfg.lPATORGSpeedMax = lPATORGSpeedMax
		rPATCfg.iPATORGSpeedTime = iPATORGSpeedTime
		rPATCfg.lPATJOGSpeedMin = lPATJOGSpeedMin
		rPATCfg.lPATJOGSpeedMax = lPATJOGSpeedMax
		rPATCfg.iPATJOGSpeedTime = iPATJOGSpeedTime
		rPATCfg.bPATStartPower = bPATStartPower
		rPATCfg.bPATAutoPower = bPATAutoPower
		rPATCfg.bPATEMGStopMode = bPATEMGStopMode
		rPATCfg.bPATExtJOGMode = bPATExtJOG
		rPATCfg.bPATAutoCfgMode = bPATAutoCfgMode
		rPATCfg.iSIOSpeed = iPATSIOSpeed
		rPATCfg.bSIOFlow = bPATSIOFlow
		
		'---------- Stage config
		rStageCfg.iORGMode = iPATORGMode
		rStageCfg.lORGOffset = lPATORGOffset
		' Only two limit-switch entries are copied, matching the two Shorts read at bytes 231 and
		' 233.
		rStageCfg.iLSMode(0) = iPATLSMode(0)
		rStageCfg.iLSMode(1) = iPATLSMode(1)
		rStageCfg.bDirMode = bPATDIRMode
		rStageCfg.iSplitMode = iPATMotSplit
		rStageCfg.iRunCurrent = iPATMotRun
		rStageCfg.iStopCurrent = iPATMotStop
		rStageCfg.iChgTime = iPATMotTime
		rStageCfg.bStageMode = bPATStageMode
		
		rPATCfg.bPATJDialMode = bPATJDialMode
		rPATCfg.iPATJDialPulse = iPATJDialPulse
		
	End Sub
	
	''' <summary>
	''' Reads the file into the records and, on full success, into the global settings. Returns
	''' False if the file is missing, cannot be opened, has the wrong ID, is rejected at the serial
	''' prompt or fails to read.
	''' </summary>
	Function LoadPatFile() As Boolean
		
		On Error Resume Next
		
		Dim fIn As Object
		
		' The first open, in Input mode, only tests that the file exists. It is closed again and
		' reopened in Binary mode with the same number.
		fIn = FreeFile
		FileOpen(fIn, sSysFileName, OpenMode.Input, OpenAccess.Read)
		If Err.Number <> 0 Then
			LoadPatFile = False
		Else
			FileClose(fIn)
			LoadPatFile = True
		End If
		
		If LoadPatFile Then
			FileOpen(fIn, sSysFileName, OpenMode.Binary, OpenAccess.Read)
			If Err.Number <> 0 Then
				LoadPatFile = False
			End If
		End If
		
		'------------------- Read patfile header
		Dim szBuf As String
		Dim i As Integer
		Dim zBuf As Byte
		
		If LoadPatFile Then
			zBuf = 0
			FileGet(fIn, rHeader.sIDMsg, 1)
			' Reads and discards the pad byte at position 7.
			FileGet(fIn, zBuf, 7)
			FileGet(fIn, rHeader.dCreateDate, 8)
			FileGet(fIn, rHeader.dUpDate, 16)
			FileGet(fIn, rHeader.iVerMaj, 24)
			FileGet(fIn, rHeader.iVerMin, 26)
			' The comment and reserved bytes that follow are read from the current position, so
			' their amounts depend on the sizes of those arrays.
			FileGet(fIn, rHeader.sPATSerial, 28)
			FileGet(fIn, rHeader.sComment)
			FileGet(fIn, rHeader.cRSV)
			If Err.Number <> 0 Then
				LoadPatFile = False
			End If
		End If
		'------------------ Check File Header
		If LoadPatFile Then
			' The six ID bytes are rebuilt into text. Anything but the expected ID stops the load
			' before any settings are read.
			szBuf = ""
			For i = 0 To 5
				szBuf = szBuf & Chr(rHeader.sIDMsg(i))
			Next 
			If szBuf <> "PAT001" Then
				If iLangMode = 0 Then
					Call MsgBox("PAT-001の設定ファイルではありません。", vbCritical, "PAT-001設定ファイル読込")
				Else
					Call MsgBox("Not PAT-001 config file, Cannot loaded.", vbCritical, "Load PAT-001 config file")
				End If
				LoadPatFile = False
			End If
		End If
		'---------------- Check serial number
		If LoadPatFile And bSysModeSerCheck Then
			' Runs only when serial checking is on and a valid unit is connected. The ten stored
			' serial bytes are compared with the unit's serial, and the user may still continue.
			szBuf = ""
			For i = 0 To 9
				szBuf = szBuf & Chr(rHeader.sPATSerial(i))
			Next 
			If bPATValid And (sPATSerial <> szBuf) Then
				If iLangMode = 0 Then
					If MsgBox("接続されたPATと設定ファイルが異なります。読込を続けますか？", vbCritical Or vbYesNo Or vbQuestion, "PAT-001設定ファイル読込") = MsgBoxResult.No Then
						LoadPatFile = False
					End If
				Else
					If MsgBox("Mismuch PAT and Config file,Contiue load file ?", vbCritical Or vbYesNo Or vbQuestion, "Load PAT-001 config file") = MsgBoxResult.No Then
						LoadPatFile = False
					End If
				End If
			End If
		End If
		'----------------- Read PatConfig
		If LoadPatFile Then
			' An explicit position 129 (just after the 128-byte header) keeps the device section
			' aligned no matter how many header bytes were consumed.
			FileGet(fIn, rPATCfg.lPATDefSpeedMin, 129)
			FileGet(fIn, rPATCfg.lPATDefSpeedMax)
			FileGet(fIn, rPATCfg.iPATDefSpeedTime)
			FileGet(fIn, rPATCfg.lPATORGSpeedMin)
			FileGet(fIn, rPATCfg.lPATORGSpeedMax)
			FileGet(fIn, rPATCfg.iPATORGSpeedTime)
			FileGet(fIn, rPATCfg.lPATJOGSpeedMin)
			FileGet(fIn, rPATCfg.lPATJOGSpeedMax)
			FileGet(fIn, rPATCfg.iPATJOGSpeedTime)
			' Flags saved as -1 or 0 Shorts come back as True or False Booleans of the same 2-byte
			' size.
			FileGet(fIn, rPATCfg.bPATStartPower)
			FileGet(fIn, rPATCfg.bPATAutoPower)
			FileGet(fIn, rPATCfg.bPATEMGStopMode)
			FileGet(fIn, rPATCfg.bPATExtJOGMode)
			FileGet(fIn, rPATCfg.bPATAutoCfgMode)
			FileGet(fIn, rPATCfg.iSIOSpeed)
			FileGet(fIn, rPATCfg.bSIOFlow)
			FileGet(fIn, rPATCfg.bPATJDialMode)
			FileGet(fIn, rPATCfg.iPATJDialPulse)
			FileGet(fIn, rPATCfg.cRSV)
			If Err.Number <> 0 Then
				LoadPatFile = False
			End If
		End If
		
		If LoadPatFile Then
			' Each stage field has its own position, for example 225 + 2 = 227 for the offset and
			' 227 + 4 = 231 for the first limit-switch mode.
			FileGet(fIn, rStageCfg.iORGMode, 225)
			FileGet(fIn, rStageCfg.lORGOffset, 227)
			FileGet(fIn, rStageCfg.iLSMode(0), 231)
			FileGet(fIn, rStageCfg.iLSMode(1), 233)
			FileGet(fIn, rStageCfg.bDirMode, 235)
			FileGet(fIn, rStageCfg.iSplitMode, 237)
			FileGet(fIn, rStageCfg.iRunCurrent, 239)
			FileGet(fIn, rStageCfg.iStopCurrent, 241)
			FileGet(fIn, rStageCfg.iChgTime, 243)
			FileGet(fIn, rStageCfg.bStageMode, 245)
			FileGet(fIn, rStageCfg.cRSV, 247)
			If Err.Number <> 0 Then
				LoadPatFile = False
			End If
		End If
		
		' Globals change only when every step succeeded, so a failed or rejected load leaves the
		' current settings untouched.
		If LoadPatFile Then
			lPATDefSpeedMin = rPATCfg.lPATDefSpeedMin
			lPATDefSpeedMax = rPATCfg.lPATDefSpeedMax
			iPATDefSpeedTime = rPATCfg.iPATDefSpeedTime
			lPATORGSpeedMin = rPATCfg.lPATORGSpeedMin
			lPATORGSpeedMax = rPATCfg.lPATORGSpeedMax
			iPATORGSpeedTime = rPATCfg.iPATORGSpeedTime
			lPATJOGSpeedMin = rPATCfg.lPATJOGSpeedMin
			lPATJOGSpeedMax = rPATCfg.lPATJOGSpeedMax
			iPATJOGSpeedTime = rPATCfg.iPATJOGSpeedTime
			bPATStartPower = rPATCfg.bPATStartPower
			bPATAutoPower = rPATCfg.bPATAutoPower
			bPATEMGStopMode = rPATCfg.bPATEMGStopMode
			bPATExtJOG = rPATCfg.bPATExtJOGMode
			bPATAutoCfgMode = rPATCfg.bPATAutoCfgMode
			iPATSIOSpeed = rPATCfg.iSIOSpeed
			bPATSIOFlow = rPATCfg.bSIOFlow
			
			iPATORGMode = rStageCfg.iORGMode
			lPATORGOffset = rStageCfg.lORGOffset
			iPATLSMode(0) = rStageCfg.iLSMode(0)
			iPATLSMode(1) = rStageCfg.iLSMode(1)
			bPATDIRMode = rStageCfg.bDirMode
			iPATMotSplit = rStageCfg.iSplitMode
			iPATMotRun = rStageCfg.iRunCurrent
			iPATMotStop = rStageCfg.iStopCurrent
			iPATMotTime = rStageCfg.iChgTime
			bPATJDialMode = rPATCfg.bPATJDialMode
			iPATJDialPulse = rPATCfg.iPATJDialPulse
			bPATStageMode = rStageCfg.bStageMode
		Else
			' A wrong ID or a declined serial prompt already showed its own message or needs none;
			' only a runtime error is reported here.
			If Err.Number <> 0 Then
				If iLangMode = 0 Then
					Call MsgBox(Err.Description, MsgBoxStyle.Critical, "PAT-001設定ファイル読込")
				Else
					Call MsgBox(Err.Description, MsgBoxStyle.Critical, "Load PAT-001 config file")
				End If
			End If
		End If
		
		' Close the file.
		FileClose(fIn)
		' Also runs when the file never opened; the close error is cleared so the caller sees only
		' the returned flag.
		If Err.Number <> 0 Then
			Err.Clear()
		End If
		
	End Function
End Module
