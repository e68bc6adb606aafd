' Draws one chosen shape or textured text in PictureBox1, selected by the last button pressed.
' Each button handler stores a selector in the shared Pos field and calls Refresh, which repaints
' the box at once. The Paint handler then dispatches on Pos to one drawing routine. That routine
' creates its pens and brushes, draws through the event's Graphics, and disposes what it created.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D

Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' Starts at 0, which matches no Case, so nothing is drawn until a button is clicked.
    ''' </summary>
    Dim Pos As Byte

    Private Sub Button1_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles Button1.Click
        Pos = 1
        PictureBox1.Refresh()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles Button2.Click
        Pos = 2
        PictureBox1.Refresh()
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles Button3.Click
        Pos = 3
        PictureBox1.Refresh()
    End Sub

    Private Sub Button4_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles Button4.Click
        Pos = 4
        PictureBox1.Refresh()
    End Sub

    Private Sub Button5_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles Button5.Click
        Pos = 5
        PictureBox1.Refresh()
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        Select Case Pos
            Case 1
                RectDraw(e)
            Case 2
                SolidRect(e)
            Case 3
                HatchRect(e)
            Case 4
                GradRect(e)
            Case 5
                TextureString(e)
        End Select
    End Sub

    Private Sub RectDraw(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim PenBlue As New Pen(Color.Blue, 3)
        Dim Rect1 As New Rectangle(10, 10, 200, 200)

        e.Graphics.DrawRectangle(PenBlue, Rect1)
        PenBlue.Dispose()
    End Sub

    Private Sub SolidRect(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim PenYellow As New Pen(Color.GreenYellow, 3)
        Dim Rect1 As New Rectangle(10, 10, 200, 200)
        Dim myBrush As New SolidBrush(Color.Plum)

        ' Filling first lets the 3-pixel border, centred on the edge, sit on top of the fill.
        e.Graphics.FillRectangle(myBrush, Rect1)
        e.Graphics.DrawRectangle(PenYellow, Rect1)
        PenYellow.Dispose()
        myBrush.Dispose()
    End Sub

    Private Sub HatchRect(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim PenWhite As New Pen(Color.White, 3)
        Dim Rect1 As New Rectangle(10, 10, 200, 200)
        Dim myBrush As New HatchBrush(HatchStyle.Cross, _
            Color.HotPink, Color.Indigo)

        e.Graphics.FillRectangle(myBrush, Rect1)
        e.Graphics.DrawRectangle(PenWhite, Rect1)
        PenWhite.Dispose()
        myBrush.Dispose()
    End Sub

    Private Sub GradRect(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim PenBlack As New Pen(Color.Black)
        Dim Rect1 As New Rectangle(10, 10, 200, 200)
        ' Vertical mode shades from Blue at the top edge (y = 10) to Cyan at the bottom (y = 210).
        Dim myBrush As New LinearGradientBrush(Rect1, Color.Blue, _
            Color.Cyan, LinearGradientMode.Vertical)

        ' Same size as Rect1 but shifted 6 pixels right and down (16 to 216), leaving a gray strip
        ' past Rect1's edges at 210.
        Dim Rect2 As New Rectangle(16, 16, 200, 200)
        Dim myBrush2 As New SolidBrush(Color.DimGray)

        ' The shadow must be filled first, or it would cover the gradient's lower-right area.
        e.Graphics.FillRectangle(myBrush2, Rect2)
        e.Graphics.FillRectangle(myBrush, Rect1)
        e.Graphics.DrawRectangle(PenBlack, Rect1)
        PenBlack.Dispose()
        myBrush.Dispose()
        myBrush2.Dispose()
    End Sub

    Private Sub TextureString(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim myFont As New Font("arial", 70)
        ' Loaded from disk on every repaint; the Bitmap constructor throws if the file cannot be
        ' opened.
        Dim myBitmap As New Bitmap("c:\花.bmp")
        Dim myBrush As New TextureBrush(myBitmap)

        ' The texture brush tiles the bitmap through the glyphs; x = 250 keeps the text right of
        ' the 10 to 210 area the rectangles use.
        e.Graphics.DrawString("Hello", myFont, myBrush, 250, 10)
        myBrush.Dispose()
        myBitmap.Dispose()
        myFont.Dispose()
    End Sub

    Private Sub TextureString2(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Rect1 As New Rectangle(10, 10, 200, 200)
        Dim myFont As New Font("arial", 70)
        Dim myBitmap As Bitmap = CType(PictureBox2.Image, Bitmap)
        Dim myBrush As New TextureBrush(myBitmap)

        ' One brush fills both the ellipse inscribed in Rect1 and the text, so the same tiled
        ' image shows in each.
        e.Graphics.FillEllipse(myBrush, Rect1)
        e.Graphics.DrawString("Hello", myFont, myBrush, 250, 10)
        ' The bitmap is PictureBox2's own image and stays with it.
        myBrush.Dispose()
        myFont.Dispose()
    End Sub

End Class
