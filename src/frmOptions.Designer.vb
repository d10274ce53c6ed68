<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.SysSetupLabel_2 = New System.Windows.Forms.CheckBox
        Me.SysSetupLabel_1 = New System.Windows.Forms.CheckBox
        Me.SysSetupLabel_0 = New System.Windows.Forms.CheckBox
        Me.SysSetupTitle = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.ComSetupTitle = New System.Windows.Forms.Label
        Me.ComSpeedFrame = New System.Windows.Forms.GroupBox
        Me.ComSpeedOption_3 = New System.Windows.Forms.RadioButton
        Me.ComSpeedOption_2 = New System.Windows.Forms.RadioButton
        Me.ComSpeedOption_1 = New System.Windows.Forms.RadioButton
        Me.ComSpeedOption_0 = New System.Windows.Forms.RadioButton
        Me.ComPortFrame = New System.Windows.Forms.GroupBox
        Me.ComPortOption_15 = New System.Windows.Forms.RadioButton
        Me.ComPortOption_14 = New System.Windows.Forms.RadioButton
        Me.ComPortOption_13 = New System.Windows.Forms.RadioButton
        Me.ComPortOption_12 = New System.Windows.Forms.RadioButton
        Me.ComPortOption_11 = New System.Windows.Forms.RadioButton
        Me.ComPortOption_10 = New System.Windows.Forms.RadioButton
        Me.ComPortOption_9 = New System.Windows.Forms.RadioButton
        Me.ComPortOption_8 = New System.Windows.Forms.RadioButton
        Me.ComPortOption_7 = New System.Windows.Forms.RadioButton
        Me.ComPortOption_6 = New System.Windows.Forms.RadioButton
        Me.ComPortOption_5 = New System.Windows.Forms.RadioButton
        Me.ComPortOption_4 = New System.Windows.Forms.RadioButton
        Me.ComPortOption_3 = New System.Windows.Forms.RadioButton
        Me.ComPortOption_2 = New System.Windows.Forms.RadioButton
        Me.ComPortOption_1 = New System.Windows.Forms.RadioButton
        Me.ComPortOption_0 = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.ComSpeedFrame.SuspendLayout()
        Me.ComPortFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(272, 308)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(10, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(408, 290)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SysSetupLabel_2)
        Me.TabPage1.Controls.Add(Me.SysSetupLabel_1)
        Me.TabPage1.Controls.Add(Me.SysSetupLabel_0)
        Me.TabPage1.Controls.Add(Me.SysSetupTitle)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(400, 265)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "動作設定"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SysSetupLabel_2
        '
        Me.SysSetupLabel_2.AutoSize = True
        Me.SysSetupLabel_2.Location = New System.Drawing.Point(34, 140)
        Me.SysSetupLabel_2.Name = "SysSetupLabel_2"
        Me.SysSetupLabel_2.Size = New System.Drawing.Size(273, 16)
        Me.SysSetupLabel_2.TabIndex = 3
        Me.SysSetupLabel_2.Text = "読込／書込時にPAT-001のシリアル番号を確認する"
        Me.SysSetupLabel_2.UseVisualStyleBackColor = True
        Me.SysSetupLabel_2.Visible = False
        '
        'SysSetupLabel_1
        '
        Me.SysSetupLabel_1.AutoSize = True
        Me.SysSetupLabel_1.Checked = True
        Me.SysSetupLabel_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SysSetupLabel_1.Location = New System.Drawing.Point(34, 105)
        Me.SysSetupLabel_1.Name = "SysSetupLabel_1"
        Me.SysSetupLabel_1.Size = New System.Drawing.Size(225, 16)
        Me.SysSetupLabel_1.TabIndex = 2
        Me.SysSetupLabel_1.Text = "PAT-001への設定値書込み時に確認する"
        Me.SysSetupLabel_1.UseVisualStyleBackColor = True
        '
        'SysSetupLabel_0
        '
        Me.SysSetupLabel_0.AutoSize = True
        Me.SysSetupLabel_0.Location = New System.Drawing.Point(34, 73)
        Me.SysSetupLabel_0.Name = "SysSetupLabel_0"
        Me.SysSetupLabel_0.Size = New System.Drawing.Size(223, 16)
        Me.SysSetupLabel_0.TabIndex = 1
        Me.SysSetupLabel_0.Text = "PAT-001との接続時に設定値を読み込む"
        Me.SysSetupLabel_0.UseVisualStyleBackColor = True
        '
        'SysSetupTitle
        '
        Me.SysSetupTitle.AutoSize = True
        Me.SysSetupTitle.Location = New System.Drawing.Point(32, 26)
        Me.SysSetupTitle.Name = "SysSetupTitle"
        Me.SysSetupTitle.Size = New System.Drawing.Size(193, 12)
        Me.SysSetupTitle.TabIndex = 0
        Me.SysSetupTitle.Text = "設定プログラムの動作条件を設定します"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ComSetupTitle)
        Me.TabPage2.Controls.Add(Me.ComSpeedFrame)
        Me.TabPage2.Controls.Add(Me.ComPortFrame)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(400, 265)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "通信設定"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ComSetupTitle
        '
        Me.ComSetupTitle.AutoSize = True
        Me.ComSetupTitle.Location = New System.Drawing.Point(24, 18)
        Me.ComSetupTitle.Name = "ComSetupTitle"
        Me.ComSetupTitle.Size = New System.Drawing.Size(178, 12)
        Me.ComSetupTitle.TabIndex = 2
        Me.ComSetupTitle.Text = "PAT-001との通信条件を設定します"
        '
        'ComSpeedFrame
        '
        Me.ComSpeedFrame.Controls.Add(Me.ComSpeedOption_3)
        Me.ComSpeedFrame.Controls.Add(Me.ComSpeedOption_2)
        Me.ComSpeedFrame.Controls.Add(Me.ComSpeedOption_1)
        Me.ComSpeedFrame.Controls.Add(Me.ComSpeedOption_0)
        Me.ComSpeedFrame.Location = New System.Drawing.Point(227, 49)
        Me.ComSpeedFrame.Name = "ComSpeedFrame"
        Me.ComSpeedFrame.Size = New System.Drawing.Size(158, 112)
        Me.ComSpeedFrame.TabIndex = 1
        Me.ComSpeedFrame.TabStop = False
        Me.ComSpeedFrame.Text = "通信速度"
        '
        'ComSpeedOption_3
        '
        Me.ComSpeedOption_3.AutoSize = True
        Me.ComSpeedOption_3.Location = New System.Drawing.Point(19, 84)
        Me.ComSpeedOption_3.Name = "ComSpeedOption_3"
        Me.ComSpeedOption_3.Size = New System.Drawing.Size(53, 16)
        Me.ComSpeedOption_3.TabIndex = 3
        Me.ComSpeedOption_3.TabStop = True
        Me.ComSpeedOption_3.Text = "38400"
        Me.ComSpeedOption_3.UseVisualStyleBackColor = True
        '
        'ComSpeedOption_2
        '
        Me.ComSpeedOption_2.AutoSize = True
        Me.ComSpeedOption_2.Location = New System.Drawing.Point(19, 62)
        Me.ComSpeedOption_2.Name = "ComSpeedOption_2"
        Me.ComSpeedOption_2.Size = New System.Drawing.Size(53, 16)
        Me.ComSpeedOption_2.TabIndex = 2
        Me.ComSpeedOption_2.TabStop = True
        Me.ComSpeedOption_2.Text = "19200"
        Me.ComSpeedOption_2.UseVisualStyleBackColor = True
        '
        'ComSpeedOption_1
        '
        Me.ComSpeedOption_1.AutoSize = True
        Me.ComSpeedOption_1.Location = New System.Drawing.Point(19, 40)
        Me.ComSpeedOption_1.Name = "ComSpeedOption_1"
        Me.ComSpeedOption_1.Size = New System.Drawing.Size(47, 16)
        Me.ComSpeedOption_1.TabIndex = 1
        Me.ComSpeedOption_1.TabStop = True
        Me.ComSpeedOption_1.Text = "9600"
        Me.ComSpeedOption_1.UseVisualStyleBackColor = True
        '
        'ComSpeedOption_0
        '
        Me.ComSpeedOption_0.AutoSize = True
        Me.ComSpeedOption_0.Location = New System.Drawing.Point(19, 18)
        Me.ComSpeedOption_0.Name = "ComSpeedOption_0"
        Me.ComSpeedOption_0.Size = New System.Drawing.Size(47, 16)
        Me.ComSpeedOption_0.TabIndex = 0
        Me.ComSpeedOption_0.TabStop = True
        Me.ComSpeedOption_0.Text = "4800"
        Me.ComSpeedOption_0.UseVisualStyleBackColor = True
        '
        'ComPortFrame
        '
        Me.ComPortFrame.Controls.Add(Me.ComPortOption_15)
        Me.ComPortFrame.Controls.Add(Me.ComPortOption_14)
        Me.ComPortFrame.Controls.Add(Me.ComPortOption_13)
        Me.ComPortFrame.Controls.Add(Me.ComPortOption_12)
        Me.ComPortFrame.Controls.Add(Me.ComPortOption_11)
        Me.ComPortFrame.Controls.Add(Me.ComPortOption_10)
        Me.ComPortFrame.Controls.Add(Me.ComPortOption_9)
        Me.ComPortFrame.Controls.Add(Me.ComPortOption_8)
        Me.ComPortFrame.Controls.Add(Me.ComPortOption_7)
        Me.ComPortFrame.Controls.Add(Me.ComPortOption_6)
        Me.ComPortFrame.Controls.Add(Me.ComPortOption_5)
        Me.ComPortFrame.Controls.Add(Me.ComPortOption_4)
        Me.ComPortFrame.Controls.Add(Me.ComPortOption_3)
        Me.ComPortFrame.Controls.Add(Me.ComPortOption_2)
        Me.ComPortFrame.Controls.Add(Me.ComPortOption_1)
        Me.ComPortFrame.Controls.Add(Me.ComPortOption_0)
        Me.ComPortFrame.Location = New System.Drawing.Point(20, 49)
        Me.ComPortFrame.Name = "ComPortFrame"
        Me.ComPortFrame.Size = New System.Drawing.Size(191, 196)
        Me.ComPortFrame.TabIndex = 0
        Me.ComPortFrame.TabStop = False
        Me.ComPortFrame.Text = "通信ポート"
        '
        'ComPortOption_15
        '
        Me.ComPortOption_15.AutoSize = True
        Me.ComPortOption_15.Location = New System.Drawing.Point(95, 172)
        Me.ComPortOption_15.Name = "ComPortOption_15"
        Me.ComPortOption_15.Size = New System.Drawing.Size(60, 16)
        Me.ComPortOption_15.TabIndex = 15
        Me.ComPortOption_15.TabStop = True
        Me.ComPortOption_15.Text = "COM16"
        Me.ComPortOption_15.UseVisualStyleBackColor = True
        '
        'ComPortOption_14
        '
        Me.ComPortOption_14.AutoSize = True
        Me.ComPortOption_14.Location = New System.Drawing.Point(95, 150)
        Me.ComPortOption_14.Name = "ComPortOption_14"
        Me.ComPortOption_14.Size = New System.Drawing.Size(60, 16)
        Me.ComPortOption_14.TabIndex = 14
        Me.ComPortOption_14.TabStop = True
        Me.ComPortOption_14.Text = "COM15"
        Me.ComPortOption_14.UseVisualStyleBackColor = True
        '
        'ComPortOption_13
        '
        Me.ComPortOption_13.AutoSize = True
        Me.ComPortOption_13.Location = New System.Drawing.Point(95, 128)
        Me.ComPortOption_13.Name = "ComPortOption_13"
        Me.ComPortOption_13.Size = New System.Drawing.Size(60, 16)
        Me.ComPortOption_13.TabIndex = 13
        Me.ComPortOption_13.TabStop = True
        Me.ComPortOption_13.Text = "COM14"
        Me.ComPortOption_13.UseVisualStyleBackColor = True
        '
        'ComPortOption_12
        '
        Me.ComPortOption_12.AutoSize = True
        Me.ComPortOption_12.Location = New System.Drawing.Point(95, 106)
        Me.ComPortOption_12.Name = "ComPortOption_12"
        Me.ComPortOption_12.Size = New System.Drawing.Size(60, 16)
        Me.ComPortOption_12.TabIndex = 12
        Me.ComPortOption_12.TabStop = True
        Me.ComPortOption_12.Text = "COM13"
        Me.ComPortOption_12.UseVisualStyleBackColor = True
        '
        'ComPortOption_11
        '
        Me.ComPortOption_11.AutoSize = True
        Me.ComPortOption_11.Location = New System.Drawing.Point(95, 84)
        Me.ComPortOption_11.Name = "ComPortOption_11"
        Me.ComPortOption_11.Size = New System.Drawing.Size(60, 16)
        Me.ComPortOption_11.TabIndex = 11
        Me.ComPortOption_11.TabStop = True
        Me.ComPortOption_11.Text = "COM12"
        Me.ComPortOption_11.UseVisualStyleBackColor = True
        '
        'ComPortOption_10
        '
        Me.ComPortOption_10.AutoSize = True
        Me.ComPortOption_10.Location = New System.Drawing.Point(95, 62)
        Me.ComPortOption_10.Name = "ComPortOption_10"
        Me.ComPortOption_10.Size = New System.Drawing.Size(60, 16)
        Me.ComPortOption_10.TabIndex = 10
        Me.ComPortOption_10.TabStop = True
        Me.ComPortOption_10.Text = "COM11"
        Me.ComPortOption_10.UseVisualStyleBackColor = True
        '
        'ComPortOption_9
        '
        Me.ComPortOption_9.AutoSize = True
        Me.ComPortOption_9.Location = New System.Drawing.Point(95, 40)
        Me.ComPortOption_9.Name = "ComPortOption_9"
        Me.ComPortOption_9.Size = New System.Drawing.Size(60, 16)
        Me.ComPortOption_9.TabIndex = 9
        Me.ComPortOption_9.TabStop = True
        Me.ComPortOption_9.Text = "COM10"
        Me.ComPortOption_9.UseVisualStyleBackColor = True
        '
        'ComPortOption_8
        '
        Me.ComPortOption_8.AutoSize = True
        Me.ComPortOption_8.Location = New System.Drawing.Point(95, 18)
        Me.ComPortOption_8.Name = "ComPortOption_8"
        Me.ComPortOption_8.Size = New System.Drawing.Size(54, 16)
        Me.ComPortOption_8.TabIndex = 8
        Me.ComPortOption_8.TabStop = True
        Me.ComPortOption_8.Text = "COM9"
        Me.ComPortOption_8.UseVisualStyleBackColor = True
        '
        'ComPortOption_7
        '
        Me.ComPortOption_7.AutoSize = True
        Me.ComPortOption_7.Location = New System.Drawing.Point(6, 172)
        Me.ComPortOption_7.Name = "ComPortOption_7"
        Me.ComPortOption_7.Size = New System.Drawing.Size(54, 16)
        Me.ComPortOption_7.TabIndex = 7
        Me.ComPortOption_7.TabStop = True
        Me.ComPortOption_7.Text = "COM8"
        Me.ComPortOption_7.UseVisualStyleBackColor = True
        '
        'ComPortOption_6
        '
        Me.ComPortOption_6.AutoSize = True
        Me.ComPortOption_6.Location = New System.Drawing.Point(6, 150)
        Me.ComPortOption_6.Name = "ComPortOption_6"
        Me.ComPortOption_6.Size = New System.Drawing.Size(54, 16)
        Me.ComPortOption_6.TabIndex = 6
        Me.ComPortOption_6.TabStop = True
        Me.ComPortOption_6.Text = "COM7"
        Me.ComPortOption_6.UseVisualStyleBackColor = True
        '
        'ComPortOption_5
        '
        Me.ComPortOption_5.AutoSize = True
        Me.ComPortOption_5.Location = New System.Drawing.Point(6, 128)
        Me.ComPortOption_5.Name = "ComPortOption_5"
        Me.ComPortOption_5.Size = New System.Drawing.Size(54, 16)
        Me.ComPortOption_5.TabIndex = 5
        Me.ComPortOption_5.TabStop = True
        Me.ComPortOption_5.Text = "COM6"
        Me.ComPortOption_5.UseVisualStyleBackColor = True
        '
        'ComPortOption_4
        '
        Me.ComPortOption_4.AutoSize = True
        Me.ComPortOption_4.Location = New System.Drawing.Point(6, 106)
        Me.ComPortOption_4.Name = "ComPortOption_4"
        Me.ComPortOption_4.Size = New System.Drawing.Size(54, 16)
        Me.ComPortOption_4.TabIndex = 4
        Me.ComPortOption_4.TabStop = True
        Me.ComPortOption_4.Text = "COM5"
        Me.ComPortOption_4.UseVisualStyleBackColor = True
        '
        'ComPortOption_3
        '
        Me.ComPortOption_3.AutoSize = True
        Me.ComPortOption_3.Location = New System.Drawing.Point(6, 84)
        Me.ComPortOption_3.Name = "ComPortOption_3"
        Me.ComPortOption_3.Size = New System.Drawing.Size(54, 16)
        Me.ComPortOption_3.TabIndex = 3
        Me.ComPortOption_3.TabStop = True
        Me.ComPortOption_3.Text = "COM4"
        Me.ComPortOption_3.UseVisualStyleBackColor = True
        '
        'ComPortOption_2
        '
        Me.ComPortOption_2.AutoSize = True
        Me.ComPortOption_2.Location = New System.Drawing.Point(6, 62)
        Me.ComPortOption_2.Name = "ComPortOption_2"
        Me.ComPortOption_2.Size = New System.Drawing.Size(54, 16)
        Me.ComPortOption_2.TabIndex = 2
        Me.ComPortOption_2.TabStop = True
        Me.ComPortOption_2.Text = "COM3"
        Me.ComPortOption_2.UseVisualStyleBackColor = True
        '
        'ComPortOption_1
        '
        Me.ComPortOption_1.AutoSize = True
        Me.ComPortOption_1.Location = New System.Drawing.Point(6, 40)
        Me.ComPortOption_1.Name = "ComPortOption_1"
        Me.ComPortOption_1.Size = New System.Drawing.Size(54, 16)
        Me.ComPortOption_1.TabIndex = 1
        Me.ComPortOption_1.TabStop = True
        Me.ComPortOption_1.Text = "COM2"
        Me.ComPortOption_1.UseVisualStyleBackColor = True
        '
        'ComPortOption_0
        '
        Me.ComPortOption_0.AutoSize = True
        Me.ComPortOption_0.Location = New System.Drawing.Point(6, 18)
        Me.ComPortOption_0.Name = "ComPortOption_0"
        Me.ComPortOption_0.Size = New System.Drawing.Size(54, 16)
        Me.ComPortOption_0.TabIndex = 0
        Me.ComPortOption_0.TabStop = True
        Me.ComPortOption_0.Text = "COM1"
        Me.ComPortOption_0.UseVisualStyleBackColor = True
        '
        'frmOptions
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(430, 346)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmOptions"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ComSpeedFrame.ResumeLayout(False)
        Me.ComSpeedFrame.PerformLayout()
        Me.ComPortFrame.ResumeLayout(False)
        Me.ComPortFrame.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ComPortFrame As System.Windows.Forms.GroupBox
    Friend WithEvents ComSpeedFrame As System.Windows.Forms.GroupBox
    Friend WithEvents SysSetupTitle As System.Windows.Forms.Label
    Friend WithEvents SysSetupLabel_2 As System.Windows.Forms.CheckBox
    Friend WithEvents SysSetupLabel_1 As System.Windows.Forms.CheckBox
    Friend WithEvents SysSetupLabel_0 As System.Windows.Forms.CheckBox
    Friend WithEvents ComSetupTitle As System.Windows.Forms.Label
    Friend WithEvents ComPortOption_7 As System.Windows.Forms.RadioButton
    Friend WithEvents ComPortOption_6 As System.Windows.Forms.RadioButton
    Friend WithEvents ComPortOption_5 As System.Windows.Forms.RadioButton
    Friend WithEvents ComPortOption_4 As System.Windows.Forms.RadioButton
    Friend WithEvents ComPortOption_3 As System.Windows.Forms.RadioButton
    Friend WithEvents ComPortOption_2 As System.Windows.Forms.RadioButton
    Friend WithEvents ComPortOption_1 As System.Windows.Forms.RadioButton
    Friend WithEvents ComPortOption_0 As System.Windows.Forms.RadioButton
    Friend WithEvents ComPortOption_15 As System.Windows.Forms.RadioButton
    Friend WithEvents ComPortOption_14 As System.Windows.Forms.RadioButton
    Friend WithEvents ComPortOption_13 As System.Windows.Forms.RadioButton
    Friend WithEvents ComPortOption_12 As System.Windows.Forms.RadioButton
    Friend WithEvents ComPortOption_11 As System.Windows.Forms.RadioButton
    Friend WithEvents ComPortOption_10 As System.Windows.Forms.RadioButton
    Friend WithEvents ComPortOption_9 As System.Windows.Forms.RadioButton
    Friend WithEvents ComPortOption_8 As System.Windows.Forms.RadioButton
    Friend WithEvents ComSpeedOption_3 As System.Windows.Forms.RadioButton
    Friend WithEvents ComSpeedOption_2 As System.Windows.Forms.RadioButton
    Friend WithEvents ComSpeedOption_1 As System.Windows.Forms.RadioButton
    Friend WithEvents ComSpeedOption_0 As System.Windows.Forms.RadioButton
End Class
