' Loads a picture, stretches it to a fixed 851 by 359 canvas and cuts two pieces from it: an 851
' by 315 band from the top, shown in PictureBox3, and a 160 by 160 square, shown in PictureBox2.
' Saving writes the band as it is and the square enlarged to 180 by 180, each to a file the user
' picks. Import must run before saving, because saving reads both picture boxes and import fills
' them together.
Imports System.Drawing.Drawing2D
Public Class Form1

    Private Sub ImportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportToolStripMenuItem.Click
        On Error Resume Next
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Dim photo As New Bitmap(OpenFileDialog1.FileName)
            ' Under On Error Resume Next, a file that cannot be read as an image is caught only
            ' through Err here. Later errors in this handler are passed over without a message.
            If Err.Number <> 0 Then
                MsgBox(Err.Description, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' The source is stretched to this size whatever its own aspect ratio.
            Dim PictureWidth As Integer = 851
            Dim PictureHeight As Integer = 359

            ' Copying into a new Bitmap lets the one loaded from disk be disposed, which releases
            ' the file it was opened from.
            Dim hinh2 As New Bitmap(photo)
            photo.Dispose()
            Dim resized2 As New Bitmap(PictureWidth, PictureHeight)

            Using gr As Graphics = Graphics.FromImage(resized2)
                ' The target rectangle runs one pixel past the right and bottom edges of the
                ' canvas.
                gr.DrawImage(hinh2, 0, 0, resized2.Width + 1, resized2.Height + 1)
            End Using
            hinh2.Dispose()

            Dim AreaWidth As Integer = 851
            Dim AreaHeight As Integer = 315

            Dim newImage As Bitmap = New Bitmap(AreaWidth, AreaHeight)
            Using g As Graphics = Graphics.FromImage(newImage)
                Dim copySection As Rectangle = New Rectangle(0, 0, AreaWidth, AreaHeight)
                Dim pasteArea As Rectangle = New Rectangle(0, 0, AreaWidth, AreaHeight)
                g.DrawImage(resized2, pasteArea, copySection, GraphicsUnit.Pixel)
            End Using

            PictureBox3.Image = newImage

            ' The square spans x 20 to 180 and y 175 to 335. Its upper part overlaps the band, and
            ' its lower 20 rows come from the 44-pixel strip (y 315 to 359) below the band.
            Dim PositionTOP As Integer = 175
            Dim PositionLEFT As Integer = 20
            Dim AreaWidth2 As Integer = 160
            Dim AreaHeight2 As Integer = 160

            Dim newImage2 As Bitmap = New Bitmap(AreaWidth2, AreaHeight2)
            Using g As Graphics = Graphics.FromImage(newImage2)
                Dim copySection As Rectangle = New Rectangle(PositionLEFT, PositionTOP, AreaWidth2, AreaHeight2)
                Dim pasteArea2 As Rectangle = New Rectangle(0, 0, AreaWidth2, AreaHeight2)
                g.DrawImage(resized2, pasteArea2, copySection, GraphicsUnit.Pixel)

            End Using

            PictureBox2.Image = newImage2
            ' The stretched canvas is no longer needed once both crops have been drawn into their
            ' own bitmaps.
            resized2.Dispose()
        End If
    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        On Error Resume Next
        If PictureBox3.Image Is Nothing Then
            MsgBox("Önce bir resim seçin.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        SaveFileDialog1.FileName = "cover_Ph"
        ' The two dialogs are independent, so cancelling the first still offers the second.
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            PictureBox3.Image.Save(SaveFileDialog1.FileName, FormatOf(SaveFileDialog1.FileName))
        End If

        SaveFileDialog1.FileName = "profile_Ph"
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            ' The 160-pixel square is scaled up to 180 by 180 before saving.
            Dim PictureWidth As Integer = 180
            Dim PictureHeight As Integer = 180

            Dim hinh2 As New Bitmap(PictureBox2.Image)
            Dim resized2 As New Bitmap(PictureWidth, PictureHeight)

            Using gr As Graphics = Graphics.FromImage(resized2)
                gr.DrawImage(hinh2, 0, 0, resized2.Width + 1, resized2.Height + 1)
            End Using

            resized2.Save(SaveFileDialog1.FileName, FormatOf(SaveFileDialog1.FileName))
            hinh2.Dispose()
            resized2.Dispose()
        End If

    End Sub

    ' The format that the file name's extension names, so that the content matches it; PNG for any other.
    Private Shared Function FormatOf(fileName As String) As Imaging.ImageFormat
        Select Case IO.Path.GetExtension(fileName).ToLower()
            Case ".jpg", ".jpeg" : Return Imaging.ImageFormat.Jpeg
            Case ".bmp" : Return Imaging.ImageFormat.Bmp
        End Select
        Return Imaging.ImageFormat.Png
    End Function

    Private Sub AboutCoderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutCoderToolStripMenuItem.Click
        System.Diagnostics.Process.Start("https://github.com/briroren-dev")
    End Sub
End Class
