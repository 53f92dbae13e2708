Imports System.IO

Public Class ViewerTests
    ''' <summary>Each placeholder picture has a size of its own, which tells which one is shown.</summary>
    Private Shared Function Shows(ByVal f As Global.Form1, ByVal name As String) As Boolean
        ' Disposing the bitmap right after the size check releases the file again, which the
        ' renaming test relies on.
        Using picture As New Bitmap(Tools.GetPath() & name)
            Return f.PictureBox1.Image.Size = picture.Size
        End Using
    End Function

    <Fact>
    Public Sub StepsThroughThePicturesToBothEnds()
        Dim f = Shown(Of Global.Form1)()
        Assert.True(Shows(f, "Blume3.jpg"))
        Assert.True(f.ButtonDown.Enabled And f.ButtonUp.Enabled)
        ' One click up from Blume3.jpg reaches Abend.jpg, the upper end, so ButtonUp turns off
        ' there.
        f.ButtonUp.PerformClick()
        Assert.True(Shows(f, "Abend.jpg"))
        Assert.False(f.ButtonUp.Enabled)
        ' Four clicks down walk back to Blume.jpg, the lower end.
        For Each name As String In {"Blume3.jpg", "Blume2.jpg", "Blume1.jpg", "Blume.jpg"}
            f.ButtonDown.PerformClick()
            Assert.True(Shows(f, name))
        Next
        Assert.False(f.ButtonDown.Enabled)
        Assert.True(f.ButtonUp.Enabled)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub AMissingPictureIsReportedAndLeavesTheBoxEmpty()
        Dim missing As String = Tools.GetPath() & "Blume2.jpg"
        ' Renaming hides the picture from the form; the Finally block restores it even when an
        ' assertion fails.
        File.Move(missing, missing & ".away")
        Try
            Dim f = Shown(Of Global.Form1)()
            f.ButtonDown.PerformClick()
            ' The whole message text must match exactly, path included.
            Assert.Equal({"App: Fehler Datei" & missing & " nicht gefunden"}, Messages)
            Assert.Null(f.PictureBox1.Image)
            ' After a failed load, the next click still moves on.
            f.ButtonDown.PerformClick()
            Assert.True(Shows(f, "Blume1.jpg"))
        Finally
            File.Move(missing & ".away", missing)
        End Try
    End Sub
End Class
