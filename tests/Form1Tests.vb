''' <summary>
''' Runs Form1's menu items as a user would, answering each file dialog through a timer.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Window As New Timeline_Cover_BannerV1.Form1()

    ''' <summary>
    ''' xUnit builds a fresh instance for each test, so every test gets its own random temp folder
    ''' and its own window.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Folder)
        Window.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Window.Dispose()
        Directory.Delete(Folder, True)
    End Sub

    ' Clicks a menu item; each modal file dialog it opens gets the next answer, a path or Nothing to cancel.
    Private Sub ClickAnswering(item As Integer, ParamArray answers As String())
        Dim pending As New Queue(Of String)(answers)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each dialog As Form In Application.OpenForms
                                       ' Skips the main window and hidden forms, and stops acting
                                       ' once every answer has been handed out.
                                       If dialog Is Window OrElse Not dialog.Visible OrElse pending.Count = 0 Then Continue For
                                       Dim answer = pending.Dequeue()
                                       Dim buttons = AllControls(dialog).OfType(Of Button)()
                                       If answer Is Nothing Then
                                           buttons.First(Function(b) b.Text = "Cancel").PerformClick()
                                       Else
                                           ' The editable drop-down combo box is the file-name box
                                           ' that the lookup relies on. Setting its Text supplies
                                           ' the path before Open or Save is pressed.
                                           AllControls(dialog).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = answer
                                           buttons.First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                                       End If
                                       ' Only one dialog is answered per tick, so the next dialog
                                       ' waits for a later tick.
                                       Exit For
                                   Next
                               End Sub
        timer.Start()
        Window.MainMenuStrip.Items(item).PerformClick()
        ' By this point the click has returned, so every dialog it opened has already closed.
        timer.Dispose()
        ' An answer left in the queue means the click opened fewer dialogs than the test expected.
        Assert.Empty(pending)
    End Sub

    Private Shared Function AllControls(parent As Control) As IEnumerable(Of Control)
        ' Walks the tree depth-first, yielding each child ahead of its descendants. A parent's own
        ' object is not included in the result.
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) AllControls(c).Prepend(c))
    End Function

    Private Function Preview(name As String) As Bitmap
        ' Controls(name) matches only the window's direct children.
        Return CType(CType(Window.Controls(name), PictureBox).Image, Bitmap)
    End Function

    ' An 851x359 photo: red above row 175, green to row 314, blue from row 315; yellow left of column 20.
    Private Function Photo() As String
        Dim file = Path.Combine(Folder, "photo.png")
        Using bmp As New Bitmap(851, 359), g = Graphics.FromImage(bmp)
            g.FillRectangle(Brushes.Red, 0, 0, 851, 175)
            g.FillRectangle(Brushes.Lime, 0, 175, 851, 140)
            g.FillRectangle(Brushes.Blue, 0, 315, 851, 44)
            ' Yellow is drawn last, so it covers columns 0 to 19 of every band.
            g.FillRectangle(Brushes.Yellow, 0, 0, 20, 359)
            bmp.Save(file)
        End Using
        Return file
    End Function

    Private Shared Sub AssertColour(expected As Color, image As Bitmap, x As Integer, y As Integer)
        Assert.Equal(expected.ToArgb(), image.GetPixel(x, y).ToArgb())
    End Sub

    Private Shared Sub AssertCover(cover As Bitmap)
        Assert.Equal(New Size(851, 315), cover.Size)
        AssertColour(Color.Red, cover, 400, 100)
        ' Row 310 lies in the green band (rows 175 to 314), which shows the cover is the photo's
        ' top 315 rows.
        AssertColour(Color.Lime, cover, 400, 310)
        ' The yellow strip survives here, so the cover is not cut in from the left.
        AssertColour(Color.Yellow, cover, 5, 100)
    End Sub

    ' Profile rows 0 to 159 come from photo rows 175 to 334: green above 140, blue below; no yellow at left.
    Private Shared Sub AssertProfile(profile As Bitmap, side As Integer)
        Assert.Equal(New Size(side, side), profile.Size)
        ' With side 160, row 120 maps to photo row 295 (green) and row 150 to row 325 (blue). With
        ' side 180, the rows are 135 and 168, which scale back to the same photo rows.
        AssertColour(Color.Lime, profile, 2, side * 120 \ 160)
        AssertColour(Color.Blue, profile, 2, side * 150 \ 160)
    End Sub

    <Fact>
    Public Sub Import_CutsCoverFromTopRowsAndProfileFromLeft20Top175()
        ClickAnswering(0, Photo())
        AssertCover(Preview("PictureBox3"))
        AssertProfile(Preview("PictureBox2"), 160)
    End Sub

    <Fact>
    Public Sub Import_Cancelled_LeavesPreviews()
        ClickAnswering(0, Photo())
        Dim cover = Preview("PictureBox3"), profile = Preview("PictureBox2")
        ClickAnswering(0, New String() {Nothing})
        ' Assert.Same checks that cancelling kept the very same Image objects rather than equal
        ' copies.
        Assert.Same(cover, Preview("PictureBox3"))
        Assert.Same(profile, Preview("PictureBox2"))
    End Sub

    <Fact>
    Public Sub Save_WritesCoverThenProfileEnlargedTo180()
        ClickAnswering(0, Photo())
        Dim cover = Path.Combine(Folder, "cover.png"), profile = Path.Combine(Folder, "profile.png")
        ' Menu item 1 opens two save dialogs, first for the cover and then for the profile.
        ClickAnswering(1, cover, profile)
        Using saved As New Bitmap(cover)
            AssertCover(saved)
        End Using
        Using saved As New Bitmap(profile)
            AssertProfile(saved, 180)
        End Using
    End Sub

    <Fact>
    Public Sub Save_CoverCancelled_StillAsksForProfile()
        ClickAnswering(0, Photo())
        Dim profile = Path.Combine(Folder, "profile.png")
        ClickAnswering(1, Nothing, profile)
        ' The sorted names make the check independent of file order, and they show that cancelling
        ' the cover wrote no file.
        Assert.Equal({"photo.png", "profile.png"}, Directory.GetFiles(Folder).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
    End Sub
End Class
