Imports Xunit

Public Class MenuTests

    <Fact>
    Public Sub About_ShowsTheProgramsNameAndVersion()
        ' About shows exactly one box, its text starting with the program name and PROG_VER.
        Dim sMessages = RunProgram(Sub() frmMain.mnuHelpAbout.PerformClick())
        Assert.Single(sMessages)
        Assert.StartsWith("バージョン情報: PAT-001 設定プログラム  " & PROG_VER & "  Copyright", sMessages(0))
    End Sub

    <Fact>
    Public Sub Options_StoresWhatIsChosen()
        RunProgram(
            Sub()
                ' The answerDialog handler drives the options window, not its accept button alone.
                frmMain.mnuToolsOptions.PerformClick()
                Assert.True(bSysModeLoad)
                Assert.Equal(2, iDefComPort)
                Assert.Equal(3, iDefComSpeed)
            End Sub,
            answerDialog:=Sub(frm)
                              ' Option indexes map to the stored values: ComPortOption_1 gives
                              ' port 2 and ComSpeedOption_3 gives speed 3. SysSetupLabel_0 turns
                              ' on reading settings at connect.
                              Dim frmOpt As frmOptions = CType(frm, frmOptions)
                              ClickControl(frmOpt.SysSetupLabel_0)
                              ClickControl(frmOpt.ComPortOption_1)
                              ClickControl(frmOpt.ComSpeedOption_3)
                              frmOpt.OK_Button.PerformClick()
                          End Sub)
    End Sub

    <Fact>
    Public Sub Options_ThatClosesThePort_ShowsTheLinkAsNotConnected()
        Using ctl As New ControllerOnPort(1)
            RunProgram(
                Sub()
                    ' frmMain's default instance is held in a local so the same form is checked
                    ' throughout.
                    Dim frm As frmMain = frmMain
                    frm.CmdConnect.PerformClick()
                    ' Choosing speed 3 in the options closes the port, so the load that follows
                    ' fails and marks the link not connected.
                    frm.mnuToolsOptions.PerformClick()
                    frm.CmdLoad.PerformClick()
                    Assert.False(bPATValid)
                    Assert.Equal(System.Drawing.Color.Red, frm.PictureBox1.BackColor)
                    Assert.Equal("PAT-001 未接続", frm.ToolStripStatusLabel1.Text)

                    ' A new connect works at the new speed, and a load again reads the controller,
                    ' here CR 1562 shown as 750.
                    frm.CmdConnect.PerformClick()
                    Assert.Equal(System.Drawing.Color.Lime, frm.PictureBox1.BackColor)
                    Dim sRet As String = Nothing
                    Assert.True(SendCmdCom("Z:CR1562", sRet))
                    frm.CmdLoad.PerformClick()
                    Assert.Equal("750", frm.MotorInfo_0.Text)
                End Sub,
                answerDialog:=Sub(frm)
                                  Dim frmOpt As frmOptions = CType(frm, frmOptions)
                                  ClickControl(frmOpt.ComSpeedOption_3)
                                  frmOpt.OK_Button.PerformClick()
                              End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Exit_ClosesThePortAndTheWindow()
        Using ctl As New ControllerOnPort(1)
            RunProgram(
                Sub()
                    ' VB's default instance gives a new form once the old one is disposed, so the
                    ' local keeps the closed form for the IsDisposed check.
                    Dim frm As frmMain = frmMain
                    frm.CmdConnect.PerformClick()
                    Assert.True(GetOpenStatusCom())
                    frm.mnuFileExit.PerformClick()
                    ' Exit closes both the program's port state and the SerialPort itself before
                    ' disposing the window.
                    Assert.False(GetOpenStatusCom())
                    Assert.False(frm.SerialPort1.IsOpen)
                    Assert.True(frm.IsDisposed)
                End Sub)
        End Using
    End Sub

End Class
