Partial Public Class Form1

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Dim linkFile As String = ""

        ' These cases must match the node texts set in the designer exactly.
        Select Case e.Node.Text
            Case "タマヒヨ倶楽部第1回"
                linkFile = "c:\Doc\tamahiyo-1.txt"

            Case "タマヒヨ倶楽部第2回"
                linkFile = "c:\Doc\tamahiyo-2.txt"

            Case "タマヒヨ倶楽部第3回"
                linkFile = "c:\Doc\tamahiyo-3.txt"

            Case "Color構造体メンバ一覧"
                linkFile = "c:\Doc\Color構造体メンバ一覧.txt"
        End Select

        RichTextBox1.LoadFile(linkFile, RichTextBoxStreamType.PlainText)
        ' Saving reads this path back from the title.
        Me.Text = linkFile

    End Sub

    Private Sub 上書き保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 上書き保存ToolStripMenuItem.Click
        ' The title bar text is the save target, so Me.Text must keep holding the path of the
        ' loaded file; before a node is selected it holds no path.
        If TreeView1.SelectedNode Is Nothing Then Exit Sub
        ' Written in the default encoding that LoadFile reads with; SaveFile's PlainText writes
        ' ASCII under Mono and would turn the Japanese text into "?".
        IO.File.WriteAllText(Me.Text, RichTextBox1.Text, System.Text.Encoding.Default)
    End Sub

    Private Sub ToolTip1_Popup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PopupEventArgs)

    End Sub
End Class
