Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one UI thread with its own message loop, as the program does, and
''' answers the message boxes it shows (Mono's message box is a form).
''' </summary>
Friend NotInheritable Class UI
    Private Shared oHost As Form
    Private Shared WithEvents oTimer As System.Windows.Forms.Timer
    ''' <summary>Texts of the message boxes shown since the last Clear.</summary>
    Public Shared ReadOnly Messages As New List(Of String)
    ''' <summary>Button clicked in the next message boxes ("OK", "Yes", "No", "Cancel").</summary>
    Public Shared Answer As String = "OK"
    ''' <summary>Called on each tick with every other open form (a modal window of the program).</summary>
    Public Shared OnTick As Action

    Private Shared Sub Start()
        Dim oReady As New ManualResetEvent(False)
        Dim oThread As New Thread(Sub()
                                      oHost = New Form
                                      Dim h As IntPtr = oHost.Handle
                                      oTimer = New System.Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
                                      oReady.Set()
                                      Application.Run()
                                  End Sub)
        oThread.IsBackground = True
        oThread.SetApartmentState(ApartmentState.STA)
        oThread.Start()
        oReady.WaitOne()
    End Sub

    Public Shared Sub Run(ByVal a As Action)
        Dim oError As Exception = Nothing
        If oHost Is Nothing Then Start()
        oHost.Invoke(Sub()
                         Try
                             a()
                         Catch ex As Exception
                             oError = ex
                         End Try
                     End Sub)
        If oError IsNot Nothing Then Throw New Exception(oError.ToString, oError)
    End Sub

    Public Shared Function GetValue(Of T)(ByVal f As Func(Of T)) As T
        Dim v As T
        Run(Sub() v = f())
        Return v
    End Function

    ''' <summary>Calls a form's private handler as its control's event would.</summary>
    Public Shared Sub Handler(ByVal oForm As Object, ByVal sName As String, Optional ByVal e As EventArgs = Nothing)
        oForm.GetType().GetMethod(sName, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(oForm, New Object() {oForm, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>Answers the next file or folder dialog (Mono's own form) with a path, then its accept button.</summary>
    Public Shared Sub AnswerDialog(Optional ByVal sPath As String = Nothing)
        OnTick = Sub()
                     Dim oDialog As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType.Name = "DialogForm" AndAlso f.Visible)
                     If oDialog Is Nothing Then Exit Sub
                     OnTick = Nothing
                     If sPath IsNot Nothing Then
                         Dim oLabel As Label = oDialog.Controls.OfType(Of Label).First(Function(l) l.Text = "File name:")
                         oDialog.Controls.OfType(Of ComboBox).OrderBy(Function(c) Math.Abs(c.Top - oLabel.Top)).First.Text = sPath
                     End If
                     oDialog.Controls.OfType(Of Button).First(Function(b) {"Open", "Save", "OK"}.Contains(b.Text)).PerformClick()
                 End Sub
    End Sub

    ''' <summary>Opens a modal window of the program, runs the body in it once it shows, then closes it.</summary>
    Public Shared Sub InModal(ByVal oForm As Form, ByVal oOpen As Action, ByVal oBody As Action)
        Dim oError As Exception = Nothing
        Dim iQuietTicks As Integer = 0
        Run(Sub()
                OnTick = Sub()
                             ' The window runs the body once it has shown for a few ticks with no message box over it.
                             iQuietTicks = If(oForm.Visible AndAlso Not Application.OpenForms.Cast(Of Form).Any(Function(f) f.GetType.Name = "MessageBoxForm"), iQuietTicks + 1, 0)
                             If iQuietTicks < 3 Then Exit Sub
                             OnTick = Nothing
                             ' Posted, not run in the tick, so that the timer still answers the dialogs the body opens.
                             oForm.BeginInvoke(New Action(Sub()
                                                              Try
                                                                  oBody()
                                                              Catch ex As Exception
                                                                  oError = ex
                                                              Finally
                                                                  oForm.Close()
                                                              End Try
                                                          End Sub))
                         End Sub
                oOpen()
            End Sub)
        If oError IsNot Nothing Then Throw New Exception(oError.ToString, oError)
    End Sub

    Private Shared Sub oTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles oTimer.Tick
        For Each oForm As Form In Application.OpenForms.Cast(Of Form).ToList
            If oForm.GetType.Name = "MessageBoxForm" AndAlso oForm.Visible Then
                Dim oField As FieldInfo = oForm.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                Messages.Add(CStr(oField.GetValue(oForm)))
                Dim oButtons = oForm.Controls.OfType(Of Button).ToList
                Dim oButton = oButtons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = Answer)
                If oButton Is Nothing Then oButton = oButtons.First
                oButton.PerformClick()
            End If
        Next
        If OnTick IsNot Nothing Then OnTick()
    End Sub
End Class
