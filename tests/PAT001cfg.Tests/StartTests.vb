Imports Xunit

Public Class StartTests

    <Fact>
    Public Sub Start_LoadRunsMainAndShowsTheDefaults()
        RunProgram(
            Sub()
                ' The title carries PROG_VER. With no file open, Close and Save start disabled.
                Assert.Contains(PROG_VER, frmMain.Text)
                Assert.False(frmMain.mnuFileClose.Enabled)
                Assert.False(frmMain.mnuFileSave.Enabled)
                Assert.Equal("PAT-001 未接続", frmMain.ToolStripStatusLabel1.Text)
                ' Five tab pages show, and the boxes hold the defaults 5000 and 350.
                Assert.Equal(5, frmMain.TabControl1.TabPages.Count)
                Assert.Equal("5000", frmMain.DefSpeedText_1.Text)
                Assert.Equal("350", frmMain.MotorInfo_0.Text)
                ' Showing the settings changes none of them.
                Assert.Equal({0, 0}, iPATLSMode)
                Assert.True(bPATEMGStopMode)
                ' Timer1 is running once Load has finished.
                Assert.True(frmMain.Timer1.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub Switches_AreAppliedInTheirOrder()
        RunProgram(
            Sub()
                ' /COM:12 is taken, but /COM:17 and /COM:0 change nothing, so the port stays 12.
                Call OptionCmd("/COM:12")
                Call OptionCmd("/COM:17")
                Call OptionCmd("/COM:0")
                Assert.Equal(12, iDefComPort)

                ' /EXT names its tabs in the language chosen before it.
                Call OptionCmd("/EXT")
                Assert.True(bExtMode)
                Assert.Equal("拡張設定１", frmMain.TabPage4.Text)
                ' /L:E sets iLangMode to 1, so the second /EXT renames the tabs in English.
                Call OptionCmd("/L:E")
                Call OptionCmd("/EXT")
                Assert.Equal(1, iLangMode)
                Assert.Equal("EXTEND 1/2", frmMain.TabPage4.Text)
                ' A switch after /EXT leaves its tab titles.
                Call OptionCmd("/COM:12")
                Assert.Equal("EXTEND 1/2", frmMain.TabPage4.Text)
                ' The status text follows the language too: message 0 now reads "PAT-001 not
                ' connected".
                Call frmMain.DispStatusMsg(0)
                Assert.Equal("PAT-001 not connected", frmMain.ToolStripStatusLabel1.Text)
            End Sub)
    End Sub

End Class
