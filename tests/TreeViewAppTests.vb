''' <summary>
''' Checks TreeViewApp.Form1 through its named controls: the tree's nodes and image list on start,
''' then what happens when a node is selected. Selecting a node, whether top-level or nested, loads
''' that lesson's file into RichTextBox1 and puts its path in the title. The first context-menu item
''' then writes the edited text back to that path. InFreshFolder must run first so that the lesson
''' files exist.
''' </summary>
Public Class TreeViewAppTests
    Private Shared Function Tree(form As Form) As TreeView
        Return CType(form.Controls("TreeView1"), TreeView)
    End Function

    Private Shared Function TextBox(form As Form) As RichTextBox
        Return CType(form.Controls("RichTextBox1"), RichTextBox)
    End Function

    <Fact>
    Public Sub StartShowsTheLessonTreeWithFourIcons()
        Using form As New TreeViewApp.Form1
            Dim nodes = Tree(form).Nodes
            Assert.Equal({"タマヒヨ倶楽部第1回", "タマヒヨ倶楽部第2回", "タマヒヨ倶楽部第3回"}, nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
            Assert.Equal("Color構造体メンバ一覧", nodes(0).Nodes(0).Text)
            Assert.Equal(4, Tree(form).ImageList.Images.Count)
            Assert.Equal(New Size(16, 16), Tree(form).ImageList.ImageSize)
            Assert.IsType(Of Splitter)(form.Controls("Splitter1"))
        End Using
    End Sub

    <Fact>
    Public Sub SelectingANodeLoadsItsFileAndTitlesThePath()
        Lessons.InFreshFolder()
        Using form As New TreeViewApp.Form1
            form.Show()
            Assert.Equal(Lessons.Files(0), form.Text)
            ' Nodes(2) maps to Files(2), and the nested node under Nodes(0) maps to Files(3).
            Tree(form).SelectedNode = Tree(form).Nodes(2)
            Assert.Equal(Lessons.Files(2), form.Text)
            Assert.Equal("text of " & Lessons.Files(2), TextBox(form).Text)
            Tree(form).SelectedNode = Tree(form).Nodes(0).Nodes(0)
            Assert.Equal(Lessons.Files(3), form.Text)
            Assert.Equal("text of " & Lessons.Files(3), TextBox(form).Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesTheEditedTextToThePathInTheTitle()
        Lessons.InFreshFolder()
        Using form As New TreeViewApp.Form1
            form.Show()
            Tree(form).SelectedNode = Tree(form).Nodes(1)
            TextBox(form).Text = "編集した"
            ' The first context-menu item saves the box's text to the path in the title, set by
            ' selecting Nodes(1).
            TextBox(form).ContextMenuStrip.Items(0).PerformClick()
            Assert.Equal("編集した", File.ReadAllText(Lessons.Files(1)))
        End Using
    End Sub
End Class
