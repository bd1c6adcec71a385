Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'Plays the user: runs a test's forms on a thread of their own and answers the message boxes and the
'register dialog that Form1 opens, from a WinForms Timer, recording what each message box said.
Friend Class User

    ''' <summary>
    ''' Each message box as 'caption: text', in the order the timer closed them.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' Answer to the box captioned Invalid License Notice; every other message box is answered OK.
    ''' </summary>
    Public LicenceAnswer As DialogResult = DialogResult.No
    'Each entry is typed into the register dialog in turn: {email, again}, or Nothing to press Cancel
    Public ReadOnly Registrations As New Queue(Of String())
    ''' <summary>
    ''' Incremented on each tick that answers a visible modal register dialog.
    ''' </summary>
    Public RegisterShown As Integer

    Private WithEvents Clock As System.Windows.Forms.Timer

    Public Sub Run(ByVal body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim ui As New Thread(Sub()
                                 ' Created on the UI thread, so its ticks run there whenever a
                                 ' modal dialog pumps that thread's messages.
                                 Clock = New System.Windows.Forms.Timer With {.Interval = 50}
                                 Clock.Start()
                                 Try
                                     body()
                                 Catch ex As Exception
                                     ' Kept rather than thrown so cleanup still runs here and the
                                     ' caller's thread rethrows it with its original stack.
                                     failure = ExceptionDispatchInfo.Capture(ex)
                                 Finally
                                     Clock.Dispose()
                                     ' ToList copies first, since disposing a form removes it from
                                     ' OpenForms.
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                         f.Dispose()
                                     Next
                                 End Try
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ui.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Private Sub Clock_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Clock.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            ' Only visible modal forms await an answer; the main window is skipped.
            If Not f.Modal OrElse Not f.Visible Then Continue For
            If TypeOf f Is register Then
                RegisterShown += 1
                ' Dequeue throws on an empty queue, so tests enqueue one entry for each showing of
                ' the dialog.
                Dim entry As String() = Registrations.Dequeue
                If entry Is Nothing Then
                    f.DialogResult = DialogResult.Cancel
                Else
                    Control(Of TextBox)(f, "txtEmail1").Text = entry(0)
                    Control(Of TextBox)(f, "txtEmail2").Text = entry(1)
                    f.DialogResult = DialogResult.OK
                End If
            ElseIf f.GetType.Name = "MessageBoxForm" Then
                ' The body text comes by reflection from the form's private msgbox_text field.
                Messages.Add(f.Text & ": " & CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                ' Setting DialogResult closes the modal form and becomes ShowDialog's return
                ' value.
                f.DialogResult = If(f.Text = "Invalid License Notice", LicenceAnswer, DialogResult.OK)
            End If
        Next
    End Sub

    Public Shared Function Control(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        ' Searches nested controls too; indexing the empty result throws when no control has the
        ' name.
        Return DirectCast(form.Controls.Find(name, True)(0), T)
    End Function

    Public Shared Function CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return target.GetType.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Function

    Public Shared Function Rows(ByVal list As ListView) As String()
        ' Each item becomes its subitem texts joined by commas, e.g. d2,LONG,1.3,4,5,6.
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(",", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray
    End Function
End Class
