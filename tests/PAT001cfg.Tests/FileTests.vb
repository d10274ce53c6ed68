Imports Xunit

Public Class FileTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own empty folder, which
    ''' Dispose deletes with its contents.
    ''' </summary>
    Private ReadOnly sFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private ReadOnly sFile As String = IO.Path.Combine(sFolder, "stage." & PATFILE_EXT)

    Public Sub New()
        IO.Directory.CreateDirectory(sFolder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.Directory.Delete(sFolder, True)
    End Sub

    ''' <summary>
    ''' The dialog starts on sFile before the menu click, so the save goes to the test's folder.
    ''' </summary>
    Private Sub SaveAs()
        frmMain.SaveFileDialog1.FileName = sFile
        frmMain.mnuFileSaveAs.PerformClick()
    End Sub

    Private Sub OpenFile()
        frmMain.OpenFileDialog1.FileName = sFile
        frmMain.mnuFileOpen.PerformClick()
    End Sub

    <Fact>
    Public Sub SaveAsThenOpen_BringsTheSettingsBack()
        Dim sMessages = RunProgram(
            Sub()
                ClickControl(frmMain.MotorCmd_2)
                ClickControl(frmMain.StageMode_1)
                lPATORGOffset = -5
                iPATLSMode(1) = 1
                Call SaveAs()
                ' A saved file is 256 bytes; the overwrite and the Save tests check the same
                ' length.
                Assert.Equal(256L, FileLen(sFile))
                Assert.True(frmMain.mnuFileSave.Enabled)

                ' Initialise resets the settings to their defaults, so what the open shows must
                ' come from the file.
                frmMain.CmdInit.PerformClick()
                Call OpenFile()
                Assert.True(bSysFileLoad)
                Assert.Equal(750, iPATMotRun)
                Assert.Equal("750", frmMain.MotorInfo_0.Text)
                Assert.True(frmMain.StageMode_1.Checked)
                Assert.Equal(-5L, lPATORGOffset)
                Assert.Equal(1, iPATLSMode(1))
                Assert.Equal(5000L, lPATDefSpeedMax)
            End Sub)
        Assert.Empty(sMessages)
    End Sub

    <Fact>
    Public Sub SaveAs_AsksBeforeItOverwritesAFile()
        ' A file already exists; answering No to the overwrite prompt leaves it unchanged, no file
        ' open and Save disabled.
        IO.File.WriteAllText(sFile, "kept")
        Dim sMessages = RunProgram(
            Sub()
                Call SaveAs()
                Assert.Equal("kept", IO.File.ReadAllText(sFile))
                Assert.False(frmMain.mnuFileSave.Enabled)
                Assert.Equal("", sSysFileName)
            End Sub, System.Windows.Forms.DialogResult.No)
        Assert.Equal({"PAT-001設定ファイル書込: 設定ファイルが既に存在します。上書きしますか？"}, sMessages)

        ' Answering Yes overwrites it with a full 256-byte settings file.
        RunProgram(Sub() Call SaveAs(), System.Windows.Forms.DialogResult.Yes)
        Assert.Equal(256L, FileLen(sFile))
    End Sub

    <Fact>
    Public Sub Open_AsksWhenTheFileIsFromAnotherController()
        Dim sMessages = RunProgram(
            Sub()
                ' The program acts as if connected to serial SERIAL, so the saved file carries
                ' that serial and reopening it asks nothing.
                bPATValid = True
                sPATSerial = ControllerOnPort.SERIAL
                Call SaveAs()
                Call OpenFile()
                Assert.True(bSysFileLoad)

                Call frmMain.mnuFileClose.PerformClick()
                ' A different serial makes the open ask. Answering No loads nothing, and the 660
                ' set just before stays.
                sPATSerial = "9999999999"
                ClickControl(frmMain.MotorCmd_1)
                Call OpenFile()
                Assert.False(bSysFileLoad)
                Assert.Equal(660, iPATMotRun)
            End Sub, System.Windows.Forms.DialogResult.No)
        Assert.Equal({"PAT-001設定ファイル読込: 接続されたPATと設定ファイルが異なります。読込を続けますか？"}, sMessages)
    End Sub

    <Fact>
    Public Sub Save_RewritesTheOpenFile_UntilItIsClosed()
        RunProgram(
            Sub()
                Call SaveAs()
                ClickControl(frmMain.MotorCmd_1)
                frmMain.mnuFileSave.PerformClick()
                frmMain.CmdInit.PerformClick()
                ' Save rewrote the file after MotorCmd_1, so reloading it after Initialise gives
                ' 660 again, at the same length.
                Assert.True(LoadPatFile())
                Assert.Equal(660, iPATMotRun)
                Assert.Equal(256L, FileLen(sFile))

                ' Closing forgets the file name and turns Save and Close off again.
                frmMain.mnuFileClose.PerformClick()
                Assert.False(frmMain.mnuFileSave.Enabled)
                Assert.False(frmMain.mnuFileClose.Enabled)
                Assert.False(bSysFileLoad)
                Assert.Equal("", sSysFileName)
            End Sub)
    End Sub

    <Fact>
    Public Sub Open_RefusesAFileThatIsNotAPat001File()
        ' 256 zero bytes, the length of a saved file, so the refusal comes from the content and
        ' not the size.
        IO.File.WriteAllBytes(sFile, New Byte(255) {})
        Dim sMessages = RunProgram(
            Sub()
                ClickControl(frmMain.MotorCmd_1)
                Call OpenFile()
                Assert.False(bSysFileLoad)
                Assert.Equal("", sSysFileName)
                Assert.Equal(660, iPATMotRun)
            End Sub)
        Assert.Equal({"PAT-001設定ファイル読込: PAT-001の設定ファイルではありません。"}, sMessages)
    End Sub

End Class
