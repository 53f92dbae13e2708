Imports System.IO
Imports System.Reflection

''' <summary>
''' Drives a program's form as its user would. Shown runs the form's Load, and a Forms Timer
''' answers each dialog that opens from then on: a message box is closed and its caption and text
''' are kept in Messages; a file dialog gets the next path from Answers and is confirmed.
''' </summary>
Module Ui
    Public Messages As New List(Of String)
    Public Answers As New Queue(Of String)
    Private WithEvents Answerer As Timer

    Public Function Shown(Of T As {Form, New})() As T
        For Each old As Form In Application.OpenForms.Cast(Of Form).ToList()
            old.Close()
        Next
        Messages.Clear() : Answers.Clear()
        If Answerer IsNot Nothing Then Answerer.Dispose()
        Answerer = New Timer With {.Interval = 100}
        Answerer.Start()
        Dim f As New T
        f.Show()
        Return f
    End Function

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs) Handles Answerer.Tick
        For Each f As Form In Application.OpenForms
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(f.Text & ": " & CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.Close()
                Exit Sub
            End If
            If f.AcceptButton IsNot Nothing AndAlso Answers.Count > 0 Then
                f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Answers.Dequeue()
                f.AcceptButton.PerformClick()
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>A new empty folder, made the current one, as a started program's working folder.</summary>
    Public Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        Return folder
    End Function

    ''' <summary>Lets the form work until the file appears, for at most five seconds.</summary>
    Public Function WaitFor(ByVal file As String) As Boolean
        For i As Integer = 1 To 50
            If IO.File.Exists(file) Then Return True
            Application.DoEvents() : Threading.Thread.Sleep(100)
        Next
        Return False
    End Function
End Module
