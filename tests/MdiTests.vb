Imports System.Reflection
Imports MDIアプリケーション

Public Class MdiTests
    ''' <summary>
    ''' Returns the entries of the first top-level menu, which the tests address by position: 0 adds
    ''' a new document, 2 saves, and 3 is clicked only when no child is open.
    ''' </summary>
    Private Shared Function FileMenu(form As MainForm) As Menu.MenuItemCollection
        Return form.Menu.MenuItems(0).MenuItems
    End Function

    ''' <summary>
    ''' Calls the non-public addmenu with the path, expects it to append an entry titled with that
    ''' path, and clicks it. Returns the newest MDI child only if the child count grew, otherwise
    ''' Nothing, which is how a file that opens nothing is detected.
    ''' </summary>
    Private Shared Function OpenThroughMenuEntry(form As MainForm, path As String) As Form
        Dim before = form.MdiChildren.Length
        GetType(MainForm).GetMethod("addmenu", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {path})
        Dim entry = FileMenu(form)(FileMenu(form).Count - 1)
        Assert.Equal(path, entry.Text)
        entry.PerformClick()
        Return If(form.MdiChildren.Length > before, form.MdiChildren.Last(), Nothing)
    End Function

    ''' <summary>
    ''' Saves a blank 4x4 JPEG in the current directory, which the Lessons helpers set to a new temp
    ''' folder. The full path is returned so that it matches the menu entry text and the child's
    ''' title.
    ''' </summary>
    Private Shared Function SavedPicture(name As String) As String
        Dim jpg = Path.GetFullPath(name)
        Using picture As New Bitmap(4, 4)
            picture.Save(jpg, Imaging.ImageFormat.Jpeg)
        End Using
        Return jpg
    End Function

    <Fact>
    Public Sub StartShowsTheMenusAndTreeViewAppAsFirstChild()
        Lessons.InFreshFolder()
        Using form As New MainForm
            Assert.Equal({"ファイル(&F)", "ウィンドウ(&W)"}, form.Menu.MenuItems.Cast(Of MenuItem).Select(Function(m) m.Text).ToArray())
            form.Show()
            Assert.Equal("MDIアプリケーション", form.Text)
            ' Index 0 is the TreeViewApp child, titled with the first lesson path, which the tree
            ' loads on start.
            Dim first = Assert.IsType(Of TreeViewApp.Form1)(form.MdiChildren(0))
            Assert.Equal(Lessons.Files(0), first.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NewDocumentsAreNumberedFromTwo()
        Lessons.InFreshFolder()
        Using form As New MainForm
            form.Show()
            FileMenu(form)(0).PerformClick()
            FileMenu(form)(0).PerformClick()
            ' Skip(1) passes over the TreeViewApp child, so the two clicks give children 1 and 2,
            ' titled with numbers 2 and 3.
            Assert.Equal({"新規文書2", "新規文書3"}, form.MdiChildren.Skip(1).Select(Function(f) f.Text).ToArray())
            Assert.IsType(Of RichTextBox)(form.MdiChildren(2).Controls(0))
        End Using
    End Sub

    <Fact>
    Public Sub MenuEntryOpensTextAndPictureFilesByExtension()
        Lessons.InFreshFolder()
        ' The .csv extension is neither text nor picture, so opening it must create no child.
        Dim txt = Path.GetFullPath("note.txt"), jpg = SavedPicture("photo.jpg"), other = Path.GetFullPath("data.csv")
        File.WriteAllText(txt, "note text")
        File.WriteAllText(other, "a,b")
        Using form As New MainForm
            form.Show()
            Dim child = OpenThroughMenuEntry(form, txt)
            Assert.Equal(txt, child.Text)
            Assert.Equal("note text", CType(child.Controls(0), RichTextBox).Text)
            child = OpenThroughMenuEntry(form, jpg)
            Assert.Equal(jpg, child.Text)
            Assert.NotNull(CType(child.Controls(0), PictureBox).Image)
            Assert.Null(OpenThroughMenuEntry(form, other))
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesTheActiveChildsTextToThePathInItsTitle()
        Lessons.InFreshFolder()
        Dim txt = Path.GetFullPath("note.txt"), jpg = SavedPicture("photo.jpg")
        File.WriteAllText(txt, "note text")
        Dim pictureBytes = File.ReadAllBytes(jpg)
        Using form As New MainForm
            form.Show()
            Dim child = OpenThroughMenuEntry(form, txt)
            ' A text child's first control is its RichTextBox, and save writes that text to the
            ' path in the child's title.
            child.Controls(0).Text = "保存した"
            FileMenu(form)(2).PerformClick()
            Assert.Equal("保存した", File.ReadAllText(txt))

            ' A picture child has no text to save, and with no child there is nothing to save.
            OpenThroughMenuEntry(form, jpg)
            FileMenu(form)(2).PerformClick()
            ' The bytes read before the picture was opened must be unchanged, so saving a picture
            ' child must write nothing.
            Assert.Equal(pictureBytes, File.ReadAllBytes(jpg))
            ' Closing every child, the TreeViewApp one included, leaves no active child. The last
            ' two clicks pass only if entries 2 and 3 do not throw in that state.
            For Each open In form.MdiChildren
                open.Close()
            Next
            Assert.Null(form.ActiveMdiChild)
            FileMenu(form)(2).PerformClick()
            FileMenu(form)(3).PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub WindowMenuTilesTheChildren()
        Lessons.InFreshFolder()
        Using form As New MainForm
            form.Show()
            FileMenu(form)(0).PerformClick()
            Dim window = form.Menu.MenuItems(1).MenuItems
            ' With the TreeViewApp child and one new document there are two children. Entry 2 lays
            ' them out with one Top and two Lefts, and entry 1 then gives one Left and two Tops.
            window(2).PerformClick()
            Assert.Equal(1, form.MdiChildren.Select(Function(f) f.Top).Distinct().Count())
            Assert.Equal(2, form.MdiChildren.Select(Function(f) f.Left).Distinct().Count())
            window(1).PerformClick()
            Assert.Equal(1, form.MdiChildren.Select(Function(f) f.Left).Distinct().Count())
            Assert.Equal(2, form.MdiChildren.Select(Function(f) f.Top).Distinct().Count())
        End Using
    End Sub
End Class
