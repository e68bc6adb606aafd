''' <summary>
''' An MDI parent window that opens child windows: a Form1 child at load, blank numbered RichTextBox
''' documents, and files picked in an open dialog. Picked files are shown as text or a stretched
''' image, chosen by the last three characters of the path. Each opened path is appended to
''' MenuItem1 as an item whose click reopens that path through the same dispatch. Save and save-as
''' write the active child's RichTextBox text to the path in its title or one chosen in a dialog.
''' Other items arrange the children.
''' </summary>
Public Class MainForm

#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加します。

    End Sub

#End Region

#Region "フォームイベント"
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim f As New Form1
        f.MdiParent = Me
        f.Show()
    End Sub

#End Region

    ''' <summary>
    ''' Incremented before each use, so the first blank document is titled 新規文書2; as a Byte, an
    ''' increment past 255 throws OverflowException.
    ''' </summary>
    Private cnt As Byte = 1

#Region "メニューイベント"
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim f As New Form
        Dim txt As New RichTextBox
        cnt += 1
        With txt
            .Dock = DockStyle.Fill
            .ShowSelectionMargin = True
        End With
        With f
            .MdiParent = Me
            ' The 新規文書 prefix in this title is what MenuItem11 checks to send an unsaved document
            ' through save-as.
            .Text = "新規文書" & cnt
            .Controls.Add(txt)
            .Show()
        End With
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Dim Fname, extension As String
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Fname = OpenFileDialog1.FileName
            ' Takes three characters starting at Len-2, so "C:\a\photo.jpg" (length 14) gives
            ' Mid(…, 12, 3) = "jpg"; mixed case such as "Jpg" matches no case and opens nothing.
            extension = Mid(Fname, Len(Fname) - 2, 3)
            Select Case extension
                Case "jpg", "JPG"
                    Call imageview(Fname)
                Case "txt", "TXT"
                    Call textview(Fname)
            End Select
            ' Runs whatever the extension, so unmatched files and repeated opens still add a menu
            ' item each time.
            Call addmenu(Fname)
        End If
    End Sub

    Private Sub textview(ByVal Fname As String)
        Dim f As New Form
        Dim txt As New RichTextBox
        With txt
            .Dock = DockStyle.Fill
            .ShowSelectionMargin = True
            ' The title set below holds the full path, which MenuItem11 later uses as the save
            ' target.
            .LoadFile(Fname, RichTextBoxStreamType.PlainText)
        End With
        With f
            .MdiParent = Me
            .Text = Fname
            .Controls.Add(txt)
            .Show()
        End With
    End Sub

    Private Sub imageview(ByVal Fname As String)
        Dim f As New Form
        Dim pic As New PictureBox
        With pic
            .Dock = DockStyle.Fill
            ' StretchImage scales the picture to the window's client area without keeping its
            ' aspect ratio.
            .SizeMode = PictureBoxSizeMode.StretchImage
            .Image = Image.FromFile(Fname)
        End With
        ' Closing the window releases the image and its file.
        AddHandler f.FormClosed, AddressOf pic.Image.Dispose

        With f
            .MdiParent = Me
            .Text = Fname
            .Controls.Add(pic)
            .Show()
        End With
    End Sub



    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        End

    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        ' ArrangeIcons only lines up the icons of minimized children; open windows are left where
        ' they are.
        LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        Dim fname As String
        ' Only a child whose active control is a RichTextBox has text to save.
        If TypeOf ActiveMdiChild?.ActiveControl IsNot RichTextBox Then Exit Sub
        fname = ActiveMdiChild.Text
        ' A new document's title is no path yet, so it is saved through 名前を付けて保存.
        If fname.StartsWith("新規文書") Then
            MenuItem12_Click(sender, e)
            Exit Sub
        End If
        ' Writes plain text to the path held in the window title, which for opened files is the
        ' full path set in textview, in the default encoding that LoadFile reads with (SaveFile's
        ' PlainText writes ASCII under Mono).
        IO.File.WriteAllText(fname, ActiveMdiChild.ActiveControl.Text, System.Text.Encoding.Default)
    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        Dim fname As String
        ' With no active child, ?. yields Nothing, which TypeOf treats as not a RichTextBox, so
        ' the handler returns.
        If TypeOf ActiveMdiChild?.ActiveControl IsNot RichTextBox Then Exit Sub
        With SaveFileDialog1
            ' The current title seeds the file name; DefaultExt adds .txt when the user types
            ' none.
            .FileName = ActiveMdiChild.Text
            .DefaultExt = "txt"
            .Filter = "テキストファイル（*.txt）|*.txt"
            .InitialDirectory = "c:\"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                fname = .FileName
                ' The child's title is left unchanged, so a later Save of a 新規文書 window opens this
                ' dialog again.
                IO.File.WriteAllText(fname, ActiveMdiChild.ActiveControl.Text, System.Text.Encoding.Default)
            End If
        End With

    End Sub

#End Region

#Region "呼ばれたメソッド"
    Private Sub addmenu(ByVal fname As String)
        ' The item's text is the path itself, and addmenu_Click reads it back from the sender to
        ' reopen the file.
        MenuItem1.MenuItems.Add(fname, New System.EventHandler(AddressOf addmenu_Click))
    End Sub

#End Region

    Protected Sub addmenu_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Fname, extension As String
        ' sender is typed Object, so .text is resolved late-bound on the clicked MenuItem, whose
        ' Text is the path.
        Fname = sender.text
        extension = Mid(Fname, Len(Fname) - 2, 3)
        Select Case extension
            Case "jpg", "JPG"
                Call imageview(Fname)
            Case "txt", "TXT"
                Call textview(Fname)
        End Select
    End Sub
End Class
