Imports Xunit

Public Class ControllerTests

    ''' <summary>
    ''' Sends one raw command line over the program's own serial link and returns the controller's
    ''' reply. The assert fails the test when SendCmdCom reports failure, so a value comes back only
    ''' after a good exchange. The tests use it to read or change settings in the controller without
    ''' going through the form.
    ''' </summary>
    Private Shared Function Query(ByVal sCmd As String) As String
        Dim sRet As String = Nothing

        Assert.True(SendCmdCom(sCmd, sRet))
        Return sRet
    End Function

    <Fact>
    Public Sub Connect_ShowsTheControllersIdentity()
        ' The PATController process answers on COM1 with serial SERIAL and firmware "1.10".
        ' Leaving the Using block kills it only after RunProgram has returned and the program has
        ' closed the port.
        Using ctl As New ControllerOnPort(1)
            Dim sMessages = RunProgram(
                Sub()
                    frmMain.CmdConnect.PerformClick()
                    Assert.True(bPATValid)
                    Assert.Equal(ControllerOnPort.SERIAL, frmMain.infoLabel_3.Text)
                    ' "?:V" answers "Ver1.10", but the label shows only "1.10". "?:-" gives "A"
                    ' and "?:B" gives "110301".
                    Assert.Equal("1.10", frmMain.infoLabel_4.Text)
                    Assert.Equal("A", frmMain.infoLabel_5.Text)
                    Assert.Equal("110301", frmMain.infoLabel_7.Text)
                    Assert.Equal(System.Drawing.Color.Lime, frmMain.PictureBox1.BackColor)
                    Assert.Equal("PAT-001 接続済", frmMain.ToolStripStatusLabel1.Text)
                End Sub)
            ' A successful connect shows no message box.
            Assert.Empty(sMessages)
        End Using
    End Sub

    <Fact>
    Public Sub Connect_RefusesAnOldFirmwareVersion()
        ' With firmware "1.00", "?:V" answers "Ver1.00" and the connect is refused. The link is
        ' shown red and the version label shows "-.--".
        Using ctl As New ControllerOnPort(1, "1.00")
            Dim sMessages = RunProgram(
                Sub()
                    frmMain.CmdConnect.PerformClick()
                    Assert.False(bPATValid)
                    Assert.Equal(System.Drawing.Color.Red, frmMain.PictureBox1.BackColor)
                    Assert.Equal("-.--", frmMain.infoLabel_4.Text)
                End Sub)
            Assert.Equal({"PAT-001通信: 古いバージョンのPAT-001は接続できません。"}, sMessages)
        End Using
    End Sub

    <Fact>
    Public Sub Read_ShowsTheControllersSettings_OnConnectWhenTheOptionIsSet()
        Using ctl As New ControllerOnPort(1)
            RunProgram(
                Sub()
                    ' The max speed is moved off its default of 5000, so seeing "5000" afterwards
                    ' shows the controller's D1 was read on connect.
                    lPATDefSpeedMax = 9000
                    ' bSysModeLoad makes a connect read the settings as well.
                    bSysModeLoad = True
                    frmMain.CmdConnect.PerformClick()
                    Assert.Equal("5000", frmMain.DefSpeedText_1.Text)

                    bSysModeLoad = False
                    ' CR goes from 729 to 1562 and the origin offset to -5, so the load must show
                    ' 750 and "-5" where the defaults give 350 and 0.
                    Assert.Equal("OK", Query("Z:CR1562"))
                    Assert.Equal("OK", Query("S:N-5"))
                    frmMain.CmdLoad.PerformClick()
                    Assert.Equal(750, iPATMotRun)
                    Assert.Equal("750", frmMain.MotorInfo_0.Text)
                    Assert.Equal("-5", frmMain.OrgOffsetText.Text)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Write_LeavesTheProgramsValuesInTheController()
        Using ctl As New ControllerOnPort(1)
            Dim sMessages = RunProgram(
                Sub()
                    frmMain.CmdConnect.PerformClick()
                    ' MotorCmd_2 sets the run current to 750, which the store writes as CR 1562;
                    ' CS and CT keep the stub's 365 and 4.
                    ClickControl(frmMain.MotorCmd_2)
                    TypeInto(frmMain.DefSpeedText_1, "30000")
                    TypeInto(frmMain.DefSpeedText_0, "6000")
                    ClickControl(frmMain.StageMode_1)
                    frmMain.CmdStore.PerformClick()

                    Assert.Equal("6000", Query("?:D0"))
                    Assert.Equal("30000", Query("?:D1"))
                    Assert.Equal("1562", Query("?:CR"))
                    Assert.Equal("365", Query("?:CS"))
                    Assert.Equal("4", Query("?:CT"))
                    Assert.Equal("1", Query("?:MT"))

                    ' Initialise shows the defaults again; a read brings back what was written.
                    frmMain.CmdInit.PerformClick()
                    ' Initialise brings back the defaults: 350 and StageMode_0. The load that
                    ' follows must come from the controller's stored values.
                    Assert.Equal("350", frmMain.MotorInfo_0.Text)
                    Assert.True(frmMain.StageMode_0.Checked)
                    frmMain.CmdLoad.PerformClick()
                    Assert.Equal("750", frmMain.MotorInfo_0.Text)
                    Assert.Equal("6000", frmMain.DefSpeedText_0.Text)
                    Assert.True(frmMain.StageMode_1.Checked)
                End Sub)
            Assert.Empty(sMessages)
        End Using
    End Sub

    <Fact>
    Public Sub Write_StopsAtTheFirstRefusedSetting()
        Using ctl As New ControllerOnPort(1)
            Dim sMessages = RunProgram(
                Sub()
                    frmMain.CmdConnect.PerformClick()
                    ' D2 and the jog minimum are changed before the store, which then writes in
                    ' order.
                    iPATDefSpeedTime = 150
                    lPATJOGSpeedMin = 0
                    frmMain.CmdStore.PerformClick()
                    Assert.Equal("150", Query("?:D2"))
                    ' D2 took 150 and J0 reads 100 rather than the stub's 500, while EP still has
                    ' the default 1.
                    Assert.Equal("100", Query("?:J0"))
                    Assert.Equal("1", Query("?:EP"))
                    ' A failed write is not read back.
                    Assert.Equal(0L, lPATJOGSpeedMin)
                End Sub)
            ' One message box reports the failed exchange.
            Assert.Equal({"PAT-001通信: PAT-001との接続ができません。"}, sMessages)
        End Using
    End Sub

    <Fact>
    Public Sub Connect_OpensThePortAnewAfterInitCom()
        ' Two processes answer, one on COM1 and one on COM2.
        Using ctl1 As New ControllerOnPort(1), ctl2 As New ControllerOnPort(2)
            Dim sMessages = RunProgram(
                Sub()
                    frmMain.CmdConnect.PerformClick()
                    Assert.True(bPATValid)
                    ' After InitCom(2, 1) the port is closed; the next connect opens COM2, where
                    ' the second process answers.
                    Call InitCom(2, 1)
                    Assert.False(GetOpenStatusCom())
                    frmMain.CmdConnect.PerformClick()
                    Assert.True(bPATValid)
                    Assert.Equal("COM2", frmMain.SerialPort1.PortName)
                End Sub)
            Assert.Empty(sMessages)
        End Using
    End Sub

End Class
