Imports Xunit

Public Class SettingsControlTests

    <Fact>
    Public Sub ComSpeedOptions_SetTheDeviceBaudIndex()
        RunProgram(
            Sub()
                ' The option's index is stored directly as iPATSIOSpeed: 3 gives 3 and 0 gives 0.
                ClickControl(frmMain.ComSpeedOption_3)
                Assert.Equal(3, iPATSIOSpeed)
                ClickControl(frmMain.ComSpeedOption_0)
                Assert.Equal(0, iPATSIOSpeed)
            End Sub)
    End Sub

    <Fact>
    Public Sub LSOptions_SetTheModeOfTheirOwnSwitch()
        RunProgram(
            Sub()
                ' LSOption_0 and _1 belong to switch 0, and _2 and _3 to switch 1. The odd option
                ' sets mode 1 and the even one mode 0, leaving the other switch as it was.
                ClickControl(frmMain.LSOption_1)
                Assert.Equal({1, 0}, iPATLSMode)
                ClickControl(frmMain.LSOption_3)
                Assert.Equal({1, 1}, iPATLSMode)
                ClickControl(frmMain.LSOption_0)
                ClickControl(frmMain.LSOption_2)
                Assert.Equal({0, 0}, iPATLSMode)
            End Sub)
    End Sub

    <Fact>
    Public Sub MotorButtons_SetAndShowTheRunCurrent()
        RunProgram(
            Sub()
                ' MotorCmd_0, _1 and _2 give 350, 660 and 750, each shown in MotorInfo_0.
                ClickControl(frmMain.MotorCmd_1)
                Assert.Equal(660, iPATMotRun)
                Assert.Equal("660", frmMain.MotorInfo_0.Text)
                ClickControl(frmMain.MotorCmd_2)
                Assert.Equal(750, iPATMotRun)
                ClickControl(frmMain.MotorCmd_0)
                Assert.Equal(350, iPATMotRun)
            End Sub)
    End Sub

    <Fact>
    Public Sub StageAndDirectionOptions_SetTheirModes()
        RunProgram(
            Sub()
                ' Option _1 sets each mode True and option _0 sets it False.
                ClickControl(frmMain.StageMode_1)
                ClickControl(frmMain.DirOption_1)
                Assert.True(bPATStageMode)
                Assert.True(bPATDIRMode)
                ClickControl(frmMain.StageMode_0)
                ClickControl(frmMain.DirOption_0)
                Assert.False(bPATStageMode)
                Assert.False(bPATDIRMode)
            End Sub)
    End Sub

    <Fact>
    Public Sub Checks_FollowTheirBoxes()
        RunProgram(
            Sub()
                ' Load shows EMG stop on and jog and flow control on, as InitPATConfig sets them.
                ClickControl(frmMain.EmgPowerCheck)
                ' Each of the three boxes starts checked, so the first click clears it and the
                ' second sets it again.
                ClickControl(frmMain.JogCheck)
                ClickControl(frmMain.ComFlowCheck)
                Assert.False(bPATEMGStopMode)
                Assert.False(bPATExtJOG)
                Assert.False(bPATSIOFlow)
                ClickControl(frmMain.EmgPowerCheck)
                ClickControl(frmMain.JogCheck)
                ClickControl(frmMain.ComFlowCheck)
                Assert.True(bPATEMGStopMode)
                Assert.True(bPATExtJOG)
                Assert.True(bPATSIOFlow)

                ' Each limit-switch box greys its pair and stores -1 when cleared, and enables the pair
                ' with mode 0 when checked again.
                ClickControl(frmMain.ExtLSCheck_0)
                ClickControl(frmMain.ExtLSCheck_1)
                ' A cleared limit-switch box stores -1 in place of a mode.
                Assert.Equal(-1, iPATLSMode(0))
                Assert.Equal(-1, iPATLSMode(1))
                Assert.False(frmMain.LSFrame_0.Enabled)
                Assert.False(frmMain.LSFrame_1.Enabled)
                ClickControl(frmMain.ExtLSCheck_0)
                ClickControl(frmMain.ExtLSCheck_1)
                Assert.Equal(0, iPATLSMode(0))
                Assert.Equal(0, iPATLSMode(1))
                Assert.True(frmMain.LSFrame_0.Enabled)
                Assert.True(frmMain.LSFrame_1.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub SpeedBoxes_KeepTheirRangeAndSteps()
        RunProgram(
            Sub()
                ' Rounded to 100 before the check against the max: 60 gives 100, 50 gives 0 and is refused.
                TypeInto(frmMain.DefSpeedText_0, "60")
                Assert.Equal(100L, lPATDefSpeedMin)
                ' 50 rounds to 0 and is refused, and the box shows the kept 100 again.
                TypeInto(frmMain.DefSpeedText_0, "50")
                Assert.Equal("100", frmMain.DefSpeedText_0.Text)
                ' 50 is refused in the max box too, leaving 5000.
                TypeInto(frmMain.DefSpeedText_1, "50")
                Assert.Equal(5000L, lPATDefSpeedMax)

                ' The jog box checks its range before rounding, and sets min, max and ramp together.
                TypeInto(frmMain.JogSpeedText, "150")
                ' 150 rounds up to 200, sets the jog min, sets the ramp to 0 and shows 200 in
                ' DefJOGSpeedText_1 as well.
                Assert.Equal(200L, lPATJOGSpeedMin)
                Assert.Equal(0, iPATJOGSpeedTime)
                Assert.Equal("200", frmMain.DefJOGSpeedText_1.Text)
                ' 99 and 30049 are both out of range and refused, so the box goes back to 200.
                TypeInto(frmMain.JogSpeedText, "99")
                TypeInto(frmMain.JogSpeedText, "30049")
                Assert.Equal("200", frmMain.JogSpeedText.Text)

                ' A cleared box keeps the value it had, even where 0 is in range.
                TypeInto(frmMain.DefSpeedText_2, "300")
                ' Clearing the box is not taken as 0; the 300 typed before stays.
                TypeInto(frmMain.DefSpeedText_2, "")
                Assert.Equal(300, iPATDefSpeedTime)
                Assert.Equal("300", frmMain.DefSpeedText_2.Text)
            End Sub)
    End Sub

End Class
