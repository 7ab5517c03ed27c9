' Test helper: answers the modal dialogs that Mono shows while an action runs, so tests can drive
' the forms under Xvfb. A message box is recorded and closed with OK; a file dialog is given the
' path and accepted. Forms left open by a test are closed after it.
Public MustInherit Class FormTests

    Friend Shared ReadOnly Property Forms As My.MyProject.MyForms = My.MyProject.Forms

    Protected Shared Function Answer(action As Action, Optional path As String = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Dim answered As New HashSet(Of Form) 'Mono reuses a file dialog's form, so it is told apart per call, not by its DialogResult
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If Not dialog.Modal OrElse Not answered.Add(dialog) Then Continue For
                    If dialog.GetType.Name = "MessageBoxForm" Then
                        messages.Add(dialog.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog))
                    ElseIf dialog.GetType.Name = "DialogForm" Then
                        dialog.Controls.OfType(Of ComboBox).First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                    End If
                    dialog.AcceptButton.PerformClick()
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return messages
    End Function

    Protected Shared Function TempFile(name As String, Optional text As String = Nothing) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "ctc-tests-" & Guid.NewGuid.ToString("N"), name)
        Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
        If text IsNot Nothing Then File.WriteAllText(path, text)
        Return path
    End Function

    <TearDown>
    Public Sub CloseForms()
        For Each openForm As Form In Application.OpenForms.Cast(Of Form).ToList()
            openForm.Close()
        Next
    End Sub

End Class
