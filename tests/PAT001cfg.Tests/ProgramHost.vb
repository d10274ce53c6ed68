Imports System.Windows.Forms

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test's body as the program runs: on a UI thread of its own, with frmMain shown (its Load
''' runs Main) and closed after. Each modal window the body reaches is answered: a message box with
''' eAnswer, any other dialog by answerDialog or else its accept button. What the message boxes said
''' is handed back, one "caption: text" a box.
''' </summary>
Friend Module ProgramHost

    Friend Function RunProgram(ByVal body As Action, Optional ByVal eAnswer As DialogResult = DialogResult.OK,
                               Optional ByVal answerDialog As Action(Of Form) = Nothing) As List(Of String)
        Dim sMessages As New List(Of String)
        Dim exFailure As Exception = Nothing
        Dim thUI As New Threading.Thread(
            Sub()
                Dim tmrAnswer As New Timer With {.Interval = 50}
                AddHandler tmrAnswer.Tick,
                    Sub()
                        For Each frmModal As Form In Application.OpenForms.Cast(Of Form).ToArray()
                            If frmModal.Modal = False Or frmModal.Visible = False Then Continue For
                            If frmModal.GetType().Name = "MessageBoxForm" Then
                                Dim fiText = frmModal.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                sMessages.Add(frmModal.Text & ": " & CStr(fiText?.GetValue(frmModal)))
                                frmModal.DialogResult = eAnswer
                            ElseIf answerDialog IsNot Nothing AndAlso TypeOf frmModal Is frmOptions Then
                                answerDialog(frmModal)
                            ElseIf frmModal.AcceptButton IsNot Nothing Then
                                frmModal.AcceptButton.PerformClick()
                            End If
                        Next
                    End Sub
                tmrAnswer.Start()
                Try
                    frmMain.Show()
                    body()
                Catch ex As Exception
                    exFailure = ex
                Finally
                    tmrAnswer.Dispose()
                    Call QuitCom()
                    frmMain.Close()
                End Try
            End Sub)
        thUI.SetApartmentState(Threading.ApartmentState.STA)
        thUI.Start()
        thUI.Join()
        If exFailure IsNot Nothing Then
            Throw New Exception(exFailure.Message, exFailure)
        End If
        Return sMessages
    End Function

    ''' <summary>
    ''' A user's click: the control's own OnClick, which checks a check box or option first.
    ''' </summary>
    Friend Sub ClickControl(ByVal ctl As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Text typed into a box, then focus leaving it.
    ''' </summary>
    Friend Sub TypeInto(ByVal txt As TextBox, ByVal sText As String)
        txt.Text = sText
        GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(txt, New Object() {EventArgs.Empty})
    End Sub

End Module

''' <summary>
''' The controller's stand-in on a pseudo-terminal at COMn in the working folder, as the README's
''' start command runs it. The test run needs the modem-line library in LD_PRELOAD.
''' </summary>
Friend Class ControllerOnPort
    Implements IDisposable

    Public Const SERIAL As String = "0123456789"
    Private ReadOnly prcSocat As Process
    Private ReadOnly sLink As String

    Public Sub New(ByVal iPort As Integer, Optional ByVal sVer As String = "1.10")
        Dim sExe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PATController.exe")

        If InStr(Environment.GetEnvironmentVariable("LD_PRELOAD"), "modemlines") = 0 Then
            Throw New InvalidOperationException("run the tests with stubs/modemlines.so in LD_PRELOAD, as the README says")
        End If
        sLink = "COM" & iPort
        IO.File.Delete(sLink)
        prcSocat = Process.Start("socat", "PTY,link=" & sLink & ",raw,echo=0 ""EXEC:mono " & sExe & " " & SERIAL & " " & sVer & """")
        Do Until IO.File.Exists(sLink)
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        prcSocat.Kill()
        prcSocat.WaitForExit()
        IO.File.Delete(sLink)
    End Sub

End Class
