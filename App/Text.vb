''' <summary>
''' Entry point that shows Form1 modally, then disposes it once it closes.
''' </summary>
Public Class Text
    <STAThread()> _
    Public Shared Sub Main()
        Dim f As New Form1
        f.ShowDialog()
        f.Dispose()
    End Sub
End Class
