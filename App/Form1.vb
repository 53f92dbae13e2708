''' <summary>
''' Steps a picture box through a fixed list of image files in the program's folder, with idx as the
''' shared position. Loading starts at index 3, and each click moves idx one step, clamps it to
''' 0..4, disables the button at that end and re-enables the other.
''' </summary>
Public Class Form1

    Private file() As String = {"Blume.jpg", "Blume1.jpg", "Blume2.jpg", "Blume3.jpg", "Abend.jpg"}
    Private idx As Integer = 0


    ''' <summary>
    ''' On a missing or unreadable file it shows a message and returns Nothing, so the picture box
    ''' goes blank.
    ''' </summary>
    Public Function GetBmp(ByVal file As String) As Bitmap
        Try
            Return New Bitmap(file)
        Catch ex As Exception
            MsgBox("Fehler Datei" & file & " nicht gefunden")
        End Try
    End Function

    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub ButtonDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDown.Click
        idx -= 1
        If idx <= 0 Then
            idx = 0
            ButtonDown.Enabled = False
        End If
        Dim old As Image = PictureBox1.Image
        PictureBox1.Image = GetBmp(Tools.GetPath() & file(idx))
        ' The previous image is disposed only after the new one is assigned, which releases the
        ' bitmap's hold on its file.
        If old IsNot Nothing Then old.Dispose()
        ButtonUp.Enabled = True
    End Sub

    Private Sub ButtonUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUp.Click
        idx += 1
        If idx >= file.Length - 1 Then
            idx = file.Length - 1
            ButtonUp.Enabled = False
        End If
        Dim old As Image = PictureBox1.Image
        PictureBox1.Image = GetBmp(Tools.GetPath() & file(idx))
        If old IsNot Nothing Then old.Dispose()
        ButtonDown.Enabled = True
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        idx = 3
        PictureBox1.Image = GetBmp(Tools.GetPath() & file(idx))
        ButtonDown.Enabled = True
        ButtonUp.Enabled = True
    End Sub

End Class
