''' <summary>
''' Drives the shape-drawing form by clicking its buttons and checking pixels of PictureBox1. Click
''' finds a button by control name, clicks it, and renders the picture box into a new bitmap.
''' AssertColor compares one pixel by ARGB value. The shape test clicks Button2, 3, 4 and 1 on the
''' same form, so each figure is drawn over the last and the expected colours change with each step.
''' The texture test first writes a red bitmap to the fixed path the form reads.
''' </summary>
Public Class PartTests
    Private Shared Function Click(form As 図形描画.Form1, button As String) As Bitmap
        CType(form.Controls(button), Button).PerformClick()
        Dim box = form.Controls("PictureBox1")
        Dim shot As New Bitmap(box.Width, box.Height)
        box.DrawToBitmap(shot, New Rectangle(0, 0, box.Width, box.Height))
        Return shot
    End Function

    Private Shared Sub AssertColor(expected As Color, shot As Bitmap, x As Integer, y As Integer)
        Assert.Equal(expected.ToArgb(), shot.GetPixel(x, y).ToArgb())
    End Sub

    <Fact>
    Public Sub StartShowsTheFiveButtons()
        Using form As New 図形描画.Form1
            Dim texts = form.Controls.OfType(Of Button).Select(Function(b) b.Text)
            Assert.Equal({"テクスチャ塗りつぶし", "グラデーション塗りつぶし", "パターン塗りつぶし", "単色塗りつぶし", "枠線のみ"}, texts.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub EachShapeButtonDrawsItsFigureOverTheLast()
        Using form As New 図形描画.Form1
            form.Show()
            Dim shot = Click(form, "Button2")
            AssertColor(Color.Plum, shot, 100, 100)
            AssertColor(Color.GreenYellow, shot, 10, 100)

            shot = Click(form, "Button3")
            AssertColor(Color.White, shot, 10, 100)
            ' A pattern fill mixes two colours, so a 20-pixel run on row 100 must hold both.
            Dim inside = Enumerable.Range(100, 20).Select(Function(x) shot.GetPixel(x, 100).ToArgb()).ToList()
            Assert.Contains(Color.HotPink.ToArgb(), inside)
            Assert.Contains(Color.Indigo.ToArgb(), inside)

            shot = Click(form, "Button4")
            AssertColor(Color.Black, shot, 10, 100)
            AssertColor(Color.DimGray, shot, 213, 100)
            AssertColor(Color.DimGray, shot, 100, 213)
            ' The gradient runs from low green near the top to high green near the bottom, with
            ' blue at 255 there.
            Assert.True(shot.GetPixel(100, 20).G < 40 AndAlso shot.GetPixel(100, 200).G > 215)
            Assert.Equal(255, shot.GetPixel(100, 200).B)

            shot = Click(form, "Button1")
            AssertColor(Color.Blue, shot, 10, 100)
            ' After the outline-only button, the inside and the former DimGray edge both match the
            ' pixel at (300,250).
            AssertColor(shot.GetPixel(300, 250), shot, 100, 100)
            AssertColor(shot.GetPixel(300, 250), shot, 213, 100)
        End Using
    End Sub

    <Fact>
    Public Sub TextureButtonPaintsHelloWithTheBitmap()
        Lessons.FreshFolder()
        Using texture As New Bitmap(8, 8)
            Using g = Graphics.FromImage(texture)
                g.Clear(Color.Red)
            End Using
            ' The path is absolute, so the fresh folder does not change where the form looks for
            ' the texture.
            texture.Save("c:\花.bmp", Imaging.ImageFormat.Bmp)
        End Using
        Using form As New 図形描画.Form1
            form.Show()
            Dim shot = Click(form, "Button5")
            ' More than 10 red pixels in 200 on row 60 shows the text was painted with the
            ' texture.
            Dim red = Enumerable.Range(250, 200).Count(Function(x) shot.GetPixel(x, 60).ToArgb() = Color.Red.ToArgb())
            Assert.True(red > 10)
        End Using
    End Sub
End Class
