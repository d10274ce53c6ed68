''' <summary>
''' Shows the program's operation and serial-port settings as check boxes and radio buttons, then
''' writes any edits back to shared globals when OK is pressed. Load copies bSysModeLoad,
''' bSysModeWrCheck, bSysModeSerCheck, iDefComPort and iDefComSpeed into the controls, and sets
''' English captions when iLangMode is 1. Each option's Click handler raises bChgReq, but only once
''' bInit shows that Load has finished. OK calls UpdateSysValue only when bChgReq is set, which
''' copies the controls back and reinitialises the port through InitCom. Cancel discards everything.
''' </summary>
Public Class frmOptions
    ''' <summary>
    ''' Set by any option Click handler once bInit is True, and cleared again at the start of every
    ''' Load. OK_Button_Click reads it to decide whether UpdateSysValue runs.
    ''' </summary>
    Private bChgReq As Boolean              ' 設定値変更中フラグ
    ''' <summary>
    ''' False while Load copies the globals into the controls and True from the end of Load onward.
    ''' Every Click handler checks it, so no change is recorded until the form is fully set up.
    ''' </summary>
    Private bInit As Boolean                ' その他のフラグ初期化済フラグ
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' bChgReq is set only by a user click after Load finishes. Pressing OK without touching
        ' any option leaves the globals as they are and does not close the port.
        If bChgReq = True Then
            Call UpdateSysValue()
        End If

        ' Setting DialogResult before Close lets a caller that opened the form with ShowDialog see
        ' OK, whether or not anything was saved.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel leaves every global untouched and does not close the port, whatever was clicked.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub
    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both flags are reset on every Load, so no state from an earlier showing carries over.
        ' Clicks are ignored until bInit is set again at the end of this method.
        bInit = False
        bChgReq = False
        ' All three boxes are cleared first and then checked only where the matching global is
        ' True. Each box therefore ends up mirroring its global, not a designer default.
        SysSetupLabel_0.Checked = False                                         ' 起動時に設定値を読み込む
        SysSetupLabel_1.Checked = False                                         ' 書き込み完了時に書き込み値読込み
        SysSetupLabel_2.Checked = False                                         ' 書き込み時にシリアルナンバの確認
        If bSysModeLoad = True Then
            SysSetupLabel_0.Checked = True                                          ' 起動時に設定値を読み込む
        End If
        If bSysModeWrCheck = True Then
            SysSetupLabel_1.Checked = True                                          ' 書き込み完了時に書き込み値読込み
        End If
        If bSysModeSerCheck = True Then
            SysSetupLabel_2.Checked = True                                          ' 書き込み時にシリアルナンバの確認 
        End If
        '
        If iDefComPort = 1 Then
            ComPortOption_0.Checked = True
        ElseIf iDefComPort = 2 Then
            ComPortOption_1.Checked = True
        ElseIf iDefComPort = 3 Then
            ComPortOption_2.Checked = True
        ElseIf iDefComPort = 4 Then
            ComPortOption_3.Checked = True
        ElseIf iDefComPort = 5 Then
            ComPortOption_4.Checked = True
        ElseIf iDefComPort = 6 Then
            ComPortOption_5.Checked = True
        ElseIf iDefComPort = 7 Then
            ComPortOption_6.Checked = True
        ElseIf iDefComPort = 8 Then
            ComPortOption_7.Checked = True
        ElseIf iDefComPort = 9 Then
            ComPortOption_8.Checked = True
        ElseIf iDefComPort = 10 Then
            ComPortOption_9.Checked = True
        ElseIf iDefComPort = 11 Then
            ComPortOption_10.Checked = True
        ElseIf iDefComPort = 12 Then
            ComPortOption_11.Checked = True
        ElseIf iDefComPort = 13 Then
            ComPortOption_12.Checked = True
        ElseIf iDefComPort = 14 Then
            ComPortOption_13.Checked = True
        ElseIf iDefComPort = 15 Then
            ComPortOption_14.Checked = True
        ElseIf iDefComPort = 16 Then
            ComPortOption_15.Checked = True
        End If

        ' The speed index maps directly to the button of the same number, so iDefComSpeed = 2
        ' checks ComSpeedOption_2. Only 0..3 are handled; any other value changes nothing.
        If iDefComSpeed = 0 Then
            ComSpeedOption_0.Checked = True
        ElseIf iDefComSpeed = 1 Then
            ComSpeedOption_1.Checked = True
        ElseIf iDefComSpeed = 2 Then
            ComSpeedOption_2.Checked = True
        ElseIf iDefComSpeed = 3 Then
            ComSpeedOption_3.Checked = True
        End If

        ' Only iLangMode = 1 replaces the captions. For any other value, every caption keeps the
        ' text set in the designer.
        If iLangMode = 1 Then
            Me.Text = "Options"												' Caption
            OK_Button.Text = "OK"											' OK command caption
            Cancel_Button.Text = "CANCEL"									' Cancel command caption
            TabControl1.TabPages(0).Text = "OPERATION"                      ' Setting operation caption
            TabControl1.TabPages(1).Text = "COMMUNICATION"                  ' Setting communication caption
            SysSetupTitle.Text = "Setting of PAT-001 Configuration"         ' System setting title
            SysSetupLabel_0.Text = "Connect with load config data"          ' System setting caption
            SysSetupLabel_1.Text = "Check value writing of PAT-001"        ' System setting caption
            SysSetupLabel_2.Text = "It checks at connect at PAT-001"        ' System setting caption
            ComSetupTitle.Text = "Setting of PC COM port"                   ' COM setting title
            ComPortFrame.Text = "COM PORT"                                  ' COM setting Port selection frame
            ComSpeedFrame.Text = "BAUD RATE"                                ' COM setting Speed selection frame
        End If
        '
        bInit = True
    End Sub
    ' Systemオプション項目の更新
    Private Sub UpdateSysValue()
        ' All three flags are rewritten from their boxes, even if only one option was clicked.
        ' Unclicked boxes still hold the values Load gave them, so they write back unchanged.
        If SysSetupLabel_0.Checked = True Then
            bSysModeLoad = True                                     ' 起動時に設定値を読み込む
        Else
            bSysModeLoad = False
        End If
        If SysSetupLabel_1.Checked = True Then
            bSysModeWrCheck = True                                  ' PAT-001への書込み後に確認
        Else
            bSysModeWrCheck = False
        End If
        If SysSetupLabel_2.Checked = True Then
            bSysModeSerCheck = True                                 ' PAT-001への書込み時にも確認
        Else
            bSysModeSerCheck = False
        End If
        '
        If ComPortOption_0.Checked = True Then
            iDefComPort = 1
        ElseIf ComPortOption_1.Checked = True Then
            iDefComPort = 2
        ElseIf ComPortOption_2.Checked = True Then
            iDefComPort = 3
        ElseIf ComPortOption_3.Checked = True Then
            iDefComPort = 4
        ElseIf ComPortOption_4.Checked = True Then
            iDefComPort = 5
        ElseIf ComPortOption_5.Checked = True Then
            iDefComPort = 6
        ElseIf ComPortOption_6.Checked = True Then
            iDefComPort = 7
        ElseIf ComPortOption_7.Checked = True Then
            iDefComPort = 8
        ElseIf ComPortOption_8.Checked = True Then
            iDefComPort = 9
        ElseIf ComPortOption_9.Checked = True Then
            iDefComPort = 10
        ElseIf ComPortOption_10.Checked = True Then
            iDefComPort = 11
        ElseIf ComPortOption_11.Checked = True Then
            iDefComPort = 12
        ElseIf ComPortOption_12.Checked = True Then
            iDefComPort = 13
        ElseIf ComPortOption_13.Checked = True Then
            iDefComPort = 14
        ElseIf ComPortOption_14.Checked = True Then
            iDefComPort = 15
        ElseIf ComPortOption_15.Checked = True Then
            iDefComPort = 16
        End If

        ' The speed index is copied straight from the checked button's number, 0..3. If none is
        ' checked, iDefComSpeed is left as it was.
        If ComSpeedOption_0.Checked = True Then
            iDefComSpeed = 0
        ElseIf ComSpeedOption_1.Checked = True Then
            iDefComSpeed = 1
        ElseIf ComSpeedOption_2.Checked = True Then
            iDefComSpeed = 2
        ElseIf ComSpeedOption_3.Checked = True Then
            iDefComSpeed = 3
        End If

        ' InitCom closes the port and takes the values just stored, so it must run after both
        ' globals are updated; the next Connect opens the port with them. It runs after any click,
        ' even one that restored the old choice.
        Call InitCom(iDefComPort, iDefComSpeed)
    End Sub

    ' Systemモード（読込後に確認する）動作フラグのセット
    Private Sub SysSetupLabel_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SysSetupLabel_0.Click
        ' Every option handler in this form follows the same pattern. A click only marks that
        ' something may have changed, and it does so even if the click restores the original
        ' value. Nothing is written to the globals until OK is pressed.
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    ' Systemモード（書込み後に確認する）動作フラグのセット
    Private Sub SysSetupLabel_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SysSetupLabel_1.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    ' Systemモード（書込み前に確認する）動作フラグのセット
    Private Sub SysSetupLabel_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SysSetupLabel_2.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    ''' <summary>
    ''' The port handlers do not record which port was chosen. UpdateSysValue reads the Checked
    ''' state of all sixteen buttons later, so a port button added here also needs its own line in
    ''' both Load and UpdateSysValue.
    ''' </summary>
    Private Sub ComPortOption_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPortOption_0.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    Private Sub ComPortOption_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPortOption_1.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    Private Sub ComPortOption_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPortOption_2.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    Private Sub ComPortOption_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPortOption_3.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    Private Sub ComPortOption_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPortOption_4.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    Private Sub ComPortOption_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPortOption_5.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    Private Sub ComPortOption_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPortOption_6.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    Private Sub ComPortOption_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPortOption_7.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    Private Sub ComPortOption_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPortOption_8.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    Private Sub ComPortOption_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPortOption_9.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    Private Sub ComPortOption_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPortOption_10.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    Private Sub ComPortOption_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPortOption_11.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    Private Sub ComPortOption_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPortOption_12.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    Private Sub ComPortOption_13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPortOption_13.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    Private Sub ComPortOption_14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPortOption_14.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    Private Sub ComPortOption_15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPortOption_15.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    ''' <summary>
    ''' The speed handlers likewise only raise bChgReq. The chosen index is read from the buttons'
    ''' Checked state in UpdateSysValue.
    ''' </summary>
    Private Sub ComSpeedOption_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComSpeedOption_0.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    Private Sub ComSpeedOption_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComSpeedOption_1.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    Private Sub ComSpeedOption_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComSpeedOption_2.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub

    ''' <summary>
    ''' As with every handler here, a click that reaches this point before Load has set bInit is
    ''' ignored.
    ''' </summary>
    Private Sub ComSpeedOption_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComSpeedOption_3.Click
        If bInit = True Then
            bChgReq = True
        End If
    End Sub
End Class
