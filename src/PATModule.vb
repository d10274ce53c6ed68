' Reads and writes the configuration of a PAT-001 device over a command link, sending one text
' command per setting through SendCmdCom and keeping the replies in module-level variables
' declared elsewhere. ChkPATConnect should run first, because it identifies the device and sets
' fPATVer, which LoadPAT and StorePAT use to decide whether to send the origin-return mode
' command. LoadPAT fills the shared variables from "?:" queries, and StorePAT sends them back as
' "Z:" set commands in nearly the same order, ending with a save command. Each function chains its
' steps on one Boolean, so the first failed exchange skips all the later ones. Each shows
' frmMain's progress bar while it runs and reports failure in Japanese or English, chosen by
' iLangMode.
Option Strict Off
Option Explicit On
Module PATModule
	
	
	''' <summary>
	''' Returns True only when the device answers as a PAT001 model, every identity query succeeds
	''' and the reported version is at least TARGET_VER. On success sPATName, sPATBuild, sPATSerial,
	''' sPATVer, fPATVer and sPATRev hold the device's replies.
	''' </summary>
	Public Function ChkPATConnect() As Boolean
        Dim bRet As Boolean
        Dim str As String
        Dim sCmd, sRet As String

        ' sRet is passed to SendCmdCom and read back after each call, so it starts cleared.
        sRet = Nothing
        bRet = False
        frmMain.ProgressBar.Visible = True
        frmMain.ProgressBar.Value = 0
		
		' ローカルモードをオフにする
        sCmd = "Z:IE0"
        ' Only the reply "OK" counts as success here. However, bRet is reassigned by the model
        ' query below, so this step's outcome does not stop the sequence, and sPATName holds this
        ' reply only until the model name replaces it.
        bRet = SendCmdCom(sCmd, sRet)
        If bRet = True Then
            sPATName = sRet
            If sRet <> "OK" Then
                bRet = False
            End If
        End If
		
		' PAT-001モデル名取得
		sCmd = "?:N"
		bRet = SendCmdCom(sCmd, sRet)
		If bRet = True Then
			sPATName = sRet
            frmMain.ProgressBar.Value = 20
			' The first six characters must be "PAT001". Any other model, or a reply shorter than
			' six characters, fails here and skips every remaining query.
			If (Left(sRet, 6) <> "PAT001") Then bRet = False
		End If
		
		' PAT-001バージョン情報取得
		If bRet = True Then
			sCmd = "?:B"
			bRet = SendCmdCom(sCmd, sRet)
			If bRet = True Then
                sPATBuild = sRet
                frmMain.ProgressBar.Value = 40
            End If
		End If
		If bRet = True Then
			sCmd = "?:S"
			bRet = SendCmdCom(sCmd, sRet)
			If bRet = True Then
                sPATSerial = sRet
                frmMain.ProgressBar.Value = 60
            End If
		End If
		If bRet = True Then
			sCmd = "?:V"
			bRet = SendCmdCom(sCmd, sRet)
			If bRet = True Then
                ' Only the last four characters are kept, and Val parses their leading number. For
                ' example, a reply ending in "1.02" gives fPATVer 1.02, while text with no leading
                ' digits gives 0.
                sPATVer = Right(sRet, 4)
                fPATVer = Val(sPATVer)
                frmMain.ProgressBar.Value = 80
            End If
		End If
		If bRet = True Then
			sCmd = "?:-"
			bRet = SendCmdCom(sCmd, sRet)
			If bRet = True Then
                sPATRev = sRet
                frmMain.ProgressBar.Value = 100
            End If
		End If
        ' The bar is hidden on both the success and failure paths before any message box appears.
        frmMain.ProgressBar.Visible = False
		
        'バージョンチェック
		If bRet = False Then
			If iLangMode = 0 Then
				str = "PAT-001との接続ができません。"
                MsgBox(str, MsgBoxStyle.Critical, "PAT-001通信")
			Else
				str = "cannot connect PAT-001."
                MsgBox(str, MsgBoxStyle.Critical, "PAT-001 LINK")
			End If
        ElseIf fPATVer < TARGET_VER Then
            If iLangMode = 0 Then
                str = "古いバージョンのPAT-001は接続できません。"
                MsgBox(str, MsgBoxStyle.Critical, "PAT-001通信")
            Else
                str = "Cannot use old PAT-001 version."
                MsgBox(str, MsgBoxStyle.Critical, "PAT-001 LINK")
            End If
            ' An old device is rejected even though all queries succeeded, so callers see False
            ' just as for a broken link, while the identity variables keep the replies already
            ' stored.
            bRet = False
        End If
        ChkPATConnect = bRet
    End Function
	
	''' <summary>
	''' Reads every adjustable setting into the shared variables, one query per setting, in a fixed
	''' order that also moves the progress bar from 0 up to 96. If any exchange fails it returns
	''' False and shows the connect-failure message. Settings read before the failure keep their new
	''' values, and later ones keep their old values. It reads fPATVer, so ChkPATConnect should have
	''' run first.
	''' </summary>
	Public Function LoadPAT() As Boolean
		Dim bRet As Boolean
        Dim sCmd, sRet As String
		Dim lTemp As Long
		
        sRet = Nothing
		' Starts True so the first query runs; each later block is gated on the result of the one
		' before.
		bRet = True
        frmMain.ProgressBar.Visible = True
        frmMain.ProgressBar.Value = 0
		
		' 初速度
		If bRet = True Then
			sCmd = "?:D0"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                ' Val parses the leading number of the reply, and Option Strict Off lets the
                ' Double be stored without a cast. A non-numeric reply therefore becomes 0 instead
                ' of causing a failure.
                lPATDefSpeedMin = Val(sRet)
                frmMain.ProgressBar.Value = 3
            End If
		End If
		' 最高速度
		If bRet = True Then
			sCmd = "?:D1"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                lPATDefSpeedMax = Val(sRet)
                frmMain.ProgressBar.Value = 6
            End If
		End If
		' 加減速時間
		If bRet = True Then
			sCmd = "?:D2"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                iPATDefSpeedTime = Val(sRet)
                frmMain.ProgressBar.Value = 9
            End If
		End If
		
		' ジョグ初速度
		If bRet = True Then
			sCmd = "?:J0"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                lPATJOGSpeedMin = Val(sRet)
                frmMain.ProgressBar.Value = 12
            End If
		End If
		' ジョグ最高速度
		If bRet = True Then
			sCmd = "?:J1"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                lPATJOGSpeedMax = Val(sRet)
                frmMain.ProgressBar.Value = 15
            End If
		End If
		' ジョグ加減速時間
		If bRet = True Then
			sCmd = "?:J2"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                iPATJOGSpeedTime = Val(sRet)
                frmMain.ProgressBar.Value = 18
            End If
		End If
		
		' 原点復帰速度
		If bRet = True Then
			sCmd = "?:O0"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                lPATORGSpeedMin = Val(sRet)
                frmMain.ProgressBar.Value = 21
            End If
		End If
		If bRet = True Then
			sCmd = "?:O1"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                lPATORGSpeedMax = Val(sRet)
                frmMain.ProgressBar.Value = 24
            End If
		End If
		' 原点復帰加減速時間
		If bRet = True Then
			sCmd = "?:O2"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                iPATORGSpeedTime = Val(sRet)
                frmMain.ProgressBar.Value = 27
            End If
		End If
		
		' 起動時のON/OFF
		If bRet = True Then
			sCmd = "?:EP"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                ' Only the exact reply "0" means off; any other text, including "1", sets the flag
                ' on. Every on/off setting below uses the same mapping.
                If sRet = "0" Then
                    bPATStartPower = False
                Else
                    bPATStartPower = True
                End If
                frmMain.ProgressBar.Value = 30
            End If
		End If
		
		' 自動ON
		If bRet = True Then
			sCmd = "?:EA"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                If sRet = "0" Then
                    bPATAutoPower = False
                Else
                    bPATAutoPower = True
                End If
                frmMain.ProgressBar.Value = 32
            End If
		End If
		
		' 緊急停止のモード
		If bRet = True Then
			sCmd = "?:EF"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                If sRet = "0" Then
                    bPATEMGStopMode = False
                Else
                    bPATEMGStopMode = True
                End If
                frmMain.ProgressBar.Value = 34
            End If
		End If
		
		' 外部JOG
		If bRet = True Then
			sCmd = "?:EJ"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                If sRet = "0" Then
                    bPATExtJOG = False
                Else
                    bPATExtJOG = True
                End If
                frmMain.ProgressBar.Value = 36
            End If
		End If
		
		' パルス出力周波数
		If bRet = True Then
			sCmd = "?:IS"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                iPATSIOSpeed = Val(sRet)
                frmMain.ProgressBar.Value = 40
            End If
		End If
		' パルス出力フロー制御
		If bRet = True Then
			sCmd = "?:IF"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                If sRet = "0" Then
                    bPATSIOFlow = False
                Else
                    bPATSIOFlow = True
                End If
                frmMain.ProgressBar.Value = 45
            End If
		End If
		
		' 原点復帰モード
		If fPATVer >= 0.9 Then
			If bRet = True Then
				sCmd = "?:MO"
				bRet = SendCmdCom(sCmd, sRet)
                If bRet = True Then
                    iPATORGMode = Val(sRet)
                    frmMain.ProgressBar.Value = 50
                End If
			End If
		Else
			iPATORGMode = 0
		End If
		
		' 原点オフセット
		If bRet = True Then
			' The origin offset is queried with "V:N" instead of the "?:" prefix used elsewhere,
			' and StorePAT writes it back with "S:N".
			sCmd = "V:N"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                lPATORGOffset = Val(sRet)
                frmMain.ProgressBar.Value = 55
            End If
		End If
		
		' リミットスイッチ使用/非使用
		If bRet = True Then
			sCmd = "?:ML0"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                ' iPATLSMode is indexed 0 and 1, matching the ML0 and ML1 queries.
                iPATLSMode(0) = Val(sRet)
                frmMain.ProgressBar.Value = 60
            End If
		End If
		If bRet = True Then
			sCmd = "?:ML1"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                iPATLSMode(1) = Val(sRet)
                frmMain.ProgressBar.Value = 62
            End If
		End If
		
		' 方向モード
		If bRet = True Then
			sCmd = "?:MD"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                If sRet = "0" Then
                    bPATDIRMode = False
                Else
                    bPATDIRMode = True
                End If
                frmMain.ProgressBar.Value = 64
            End If
		End If
		' 分割数
		If bRet = True Then
			sCmd = "?:MS"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                iPATMotSplit = Val(sRet)
                frmMain.ProgressBar.Value = 66
            End If
		End If
		
		' モーター依存性補正
		If bRet = True Then
			' CF must be read before CR and CS, because their replies are scaled by iPATMotFactor.
			' Likewise, CC supplies iPATMotTFactor for CT.
			sCmd = "?:CF"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                iPATMotFactor = Val(sRet)
                frmMain.ProgressBar.Value = 70
            End If
		End If
		
		If bRet = True Then
			sCmd = "?:CC"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                iPATMotTFactor = Val(sRet)
                frmMain.ProgressBar.Value = 74
            End If
		End If
		
		If bRet = True Then
			sCmd = "?:CR"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                ' The raw reply is multiplied by the factor, then divided by 1000 with floating
                ' division and rounded on assignment. For example, a reply of 1234 with factor 3
                ' gives 3702, then 3.702, which is stored as 4.
                lTemp = Val(sRet) * iPATMotFactor
                iPATMotRun = lTemp / 1000
                frmMain.ProgressBar.Value = 78
            End If
		End If
		If bRet = True Then
			sCmd = "?:CS"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                lTemp = Val(sRet) * iPATMotFactor
                iPATMotStop = lTemp / 1000
                frmMain.ProgressBar.Value = 82
            End If
		End If
		If bRet = True Then
			sCmd = "?:CT"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                ' Unlike the run and stop values, the time is scaled by iPATMotTFactor without
                ' dividing by 1000, so a reply of 5 with factor 20 stores 100.
                iPATMotTime = Val(sRet) * iPATMotTFactor
                frmMain.ProgressBar.Value = 86
            End If
		End If
		
		If bRet = True Then
			sCmd = "?:CH"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                ' StorePAT sends no CH or CL command, so these two limits only flow from the
                ' device into the program.
                iPATMotRunLimit = Val(sRet)
                frmMain.ProgressBar.Value = 88
            End If
		End If
		If bRet = True Then
			sCmd = "?:CL"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                iPATMotStopLimit = Val(sRet)
                frmMain.ProgressBar.Value = 90
            End If
		End If
		
		' 分解能モード
		If bRet = True Then
			sCmd = "?:MT"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                If sRet = "0" Then
                    bPATStageMode = False
                Else
                    bPATStageMode = True
                End If
                frmMain.ProgressBar.Value = 92
            End If
		End If
		
		' ジョグダイアルモード
		If bRet = True Then
			sCmd = "?:ED"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                If sRet = "0" Then
                    bPATJDialMode = False
                Else
                    bPATJDialMode = True
                End If
                frmMain.ProgressBar.Value = 94
            End If
		End If
		
		If bRet = True Then
			sCmd = "?:EM"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                iPATJDialPulse = Val(sRet)
                frmMain.ProgressBar.Value = 96
            End If
		End If
		
        frmMain.ProgressBar.Visible = False
		' One message covers a failure at any step, without saying which query failed.
		If bRet = False Then
			If iLangMode = 0 Then
                MsgBox("PAT-001との接続ができません。", MsgBoxStyle.Critical, "PAT-001通信")
			Else
                MsgBox("cannot connect PAT-001.", MsgBoxStyle.Critical, "PAT-001 LINK")
			End If
		End If
		
		LoadPAT = bRet
	End Function
	
	''' <summary>
	''' Writes the shared settings back with "Z:" set commands and a final save command. Each
	''' exchange must both succeed and reply exactly "OK"; otherwise all later commands, including
	''' the save, are skipped and the failure message appears. It relies on iPATMotFactor and
	''' iPATMotTFactor having been loaded by LoadPAT, since CF and CC are never written, and on
	''' fPATVer having been set by ChkPATConnect.
	''' </summary>
	Public Function StorePAT() As Boolean
		Dim bRet As Boolean
        Dim sCmd, sRet As String
		Dim lTemp As Long
		
        sRet = Nothing
		bRet = False
        frmMain.ProgressBar.Visible = True
        frmMain.ProgressBar.Value = 0
		
		' bRet is set True so the first command always runs, regardless of the False assigned
		' above.
		bRet = True
		
		If bRet = True Then
			' Fixed values are sent through the same D0 and D1 commands before the stored speeds,
			' and the same pattern comes before the jog and origin-return speeds. These fixed
			' exchanges must also return "OK" but do not move the progress bar.
			sCmd = "Z:D0100"
			bRet = SendCmdCom(sCmd, sRet)
			If bRet And sRet <> "OK" Then bRet = False
		End If
        If bRet = True Then
			sCmd = "Z:D130000"
			bRet = SendCmdCom(sCmd, sRet)
			If bRet And sRet <> "OK" Then bRet = False
		End If
		
		' 初速度
		If bRet = True Then
			' The "#" format writes no digits for zero, so a zero value is sent as the bare "Z:D0"
			' prefix. Fields formatted with "0" always send at least one digit.
			sCmd = "Z:D0" & Format(lPATDefSpeedMin, "#")
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 3
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' 最高速度
        If bRet = True Then
			sCmd = "Z:D1" & Format(lPATDefSpeedMax, "#")
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 6
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' 加減速時間
        If bRet = True Then
			sCmd = "Z:D2" & Format(iPATDefSpeedTime, "0")
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 9
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' ジョグ速度
		
		If bRet = True Then
			sCmd = "Z:J0100"
			bRet = SendCmdCom(sCmd, sRet)
			If bRet And sRet <> "OK" Then bRet = False
		End If
        If bRet = True Then
			sCmd = "Z:J130000"
			bRet = SendCmdCom(sCmd, sRet)
			If bRet And sRet <> "OK" Then bRet = False
		End If
		
        ' ジョグ初速度
        If bRet = True Then
			sCmd = "Z:J0" & Format(lPATJOGSpeedMin, "#")
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 12
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' ジョグ最高速度
        If bRet = True Then
			sCmd = "Z:J1" & Format(lPATJOGSpeedMax, "#")
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 15
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' ジョグ加減速時間
        If bRet = True Then
			sCmd = "Z:J2" & Format(iPATJOGSpeedTime, "0")
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 18
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' 原点復帰速度
		
		If bRet = True Then
			sCmd = "Z:O0100"
			bRet = SendCmdCom(sCmd, sRet)
			If bRet And sRet <> "OK" Then bRet = False
		End If
        If bRet = True Then
			sCmd = "Z:O130000"
			bRet = SendCmdCom(sCmd, sRet)
			If bRet And sRet <> "OK" Then bRet = False
		End If
		
        ' 原点復帰初速度
        If bRet = True Then
			sCmd = "Z:O0" & Format(lPATORGSpeedMin, "#")
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 21
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' 原点復帰最高速度
        If bRet = True Then
			sCmd = "Z:O1" & Format(lPATORGSpeedMax, "#")
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 24
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' 原点復帰加減速時間
        If bRet = True Then
			sCmd = "Z:O2" & Format(iPATORGSpeedTime, "0")
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 27
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' 起動時のON/OFF
        If bRet = True Then
			' Each on/off flag is written as 0 or 1, the reverse of LoadPAT's mapping, where only
			' "0" means off.
			If bPATStartPower = False Then
				sCmd = "Z:EP0"
			Else
				sCmd = "Z:EP1"
			End If
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 30
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' 自動ON
        If bRet = True Then
			If bPATAutoPower = False Then
				sCmd = "Z:EA0"
			Else
				sCmd = "Z:EA1"
			End If
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 32
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' 緊急停止のモード
        If bRet = True Then
			If bPATEMGStopMode = False Then
				sCmd = "Z:EF0"
			Else
				sCmd = "Z:EF1"
			End If
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 34
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' 外部JOG
        If bRet = True Then
			If bPATExtJOG = False Then
				sCmd = "Z:EJ0"
			Else
				sCmd = "Z:EJ1"
			End If
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 36
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' パルス出力周波数
        If bRet = True Then
			sCmd = "Z:IS" & Format(iPATSIOSpeed, "0")
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 40
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' パルス出力フロー制御
        If bRet = True Then
			If bPATSIOFlow = False Then
				sCmd = "Z:IF0"
			Else
				sCmd = "Z:IF1"
			End If
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 45
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' 原点復帰モード
        If fPATVer >= 0.9 Then
			If bRet = True Then
				sCmd = "Z:MO" & Format(iPATORGMode, "0")
				bRet = SendCmdCom(sCmd, sRet)
                If bRet = True Then
                    frmMain.ProgressBar.Value = 50
                    If sRet <> "OK" Then bRet = False
                End If
            End If
		End If
		' 原点オフセット
		If bRet = True Then
			' Written with "S:N", which pairs with the "V:N" query in LoadPAT.
			sCmd = "S:N" & Format(lPATORGOffset, "0")
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 55
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' リミットスイッチ使用/非使用
        If bRet = True Then
			sCmd = "Z:ML0" & Format(iPATLSMode(0), "0")
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 60
                If sRet <> "OK" Then bRet = False
            End If
        End If
        If bRet = True Then
			sCmd = "Z:ML1" & Format(iPATLSMode(1), "0")
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 62
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' 方向モード
        If bRet = True Then
			If bPATDIRMode = False Then
				sCmd = "Z:MD0"
			Else
				sCmd = "Z:MD1"
			End If
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 64
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' 分割数
        If bRet = True Then
			sCmd = "Z:MS" & Format(iPATMotSplit, "0")
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 66
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' 中速領域
        If bRet = True Then
			' Fixed CR and CS values are written before the scaled ones, in this order, and their
			' replies must also be "OK".
			sCmd = "Z:CR4095"
			bRet = SendCmdCom(sCmd, sRet)
			If bRet And sRet <> "OK" Then bRet = False
		End If
		
		If bRet = True Then
			sCmd = "Z:CS0"
			bRet = SendCmdCom(sCmd, sRet)
			If bRet And sRet <> "OK" Then bRet = False
		End If
		
		' Reverses LoadPAT's scaling. Copying into the Long lTemp first makes the multiply by 1000
		' run as Long, and the division by iPATMotFactor is rounded back into lTemp. With factor
		' 3, a stored 4 becomes 4000 / 3 = 1333.33 and is sent as 1333, so a read-then-write round
		' trip can change the raw value (1234 comes back as 1333).
		If bRet = True Then
			lTemp = iPATMotRun
			lTemp = lTemp * 1000
			lTemp = lTemp / iPATMotFactor
			sCmd = "Z:CR" & Format(lTemp, "#")
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 70
                If sRet <> "OK" Then bRet = False
            End If
        End If
        If bRet = True Then
			lTemp = iPATMotStop
			lTemp = lTemp * 1000
			lTemp = lTemp / iPATMotFactor
			sCmd = "Z:CS" & Format(lTemp, "#")
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 75
                If sRet <> "OK" Then bRet = False
            End If
        End If
        If bRet = True Then
			' Divides by iPATMotTFactor and rounds into lTemp, reversing LoadPAT's multiplication;
			' 100 with factor 20 sends 5.
			lTemp = iPATMotTime / iPATMotTFactor
			sCmd = "Z:CT" & Format(lTemp, "#")
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 80
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' 分解能モード
        If bRet = True Then
			If bPATStageMode = False Then
				sCmd = "Z:MT0"
			Else
				sCmd = "Z:MT1"
			End If
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 82
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' ジョグダイアルモード
        If bRet = True Then
			If bPATJDialMode = False Then
				sCmd = "Z:ED0"
			Else
				sCmd = "Z:ED1"
			End If
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 84
                If sRet <> "OK" Then bRet = False
            End If
        End If
        If bRet = True Then
            ' A pulse count of 0 is replaced by 10, so the "#" format is never asked to write zero
            ' here.
            If iPATJDialPulse = 0 Then
                sCmd = "Z:EM10"
            Else
                sCmd = "Z:EM" & Format(iPATJDialPulse, "#")
            End If
            bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 86
                If sRet <> "OK" Then bRet = False
            End If
        End If
        ' EEPROMに書き込む
        If bRet = True Then
			' The save command goes last, so it runs only after every earlier write was accepted;
			' the bar reaches 100 only on this path.
			sCmd = "Z:UW"
			bRet = SendCmdCom(sCmd, sRet)
            If bRet = True Then
                frmMain.ProgressBar.Value = 100
                If sRet <> "OK" Then bRet = False
            End If
        End If
        frmMain.ProgressBar.Visible = False
		' Any rejected or failed write shows the same message as a failed connection.
		If bRet = False Then
			If iLangMode = 0 Then
                MsgBox("PAT-001との接続ができません。", MsgBoxStyle.Critical, "PAT-001通信")
			Else
                MsgBox("cannot connect PAT-001.", MsgBoxStyle.Critical, "PAT-001 LINK")
			End If
		End If
		
		StorePAT = bRet
	End Function
End Module
