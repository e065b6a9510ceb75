Imports WELRITRO

Public Class Form1testeTests

    <Fact>
    Public Sub PaintsGridAndButton1ItsTrace()
        Using form As New Form1teste()
            ' Shown first so the window is on screen; the later CopyFromScreen reads real screen
            ' pixels at the form's client area.
            form.Show()
            Using grid As New Bitmap(900, 360)
                Using g As Graphics = Graphics.FromImage(grid)
                    ' Calls the paint handler directly into an off-screen 900x360 bitmap, so the
                    ' grid is checked without depending on the screen.
                    form.Form1_Paint(form, New PaintEventArgs(g, New Rectangle(0, 0, 900, 360)))
                End Using
                ' The grid is expected to be drawn in DimGray over a Black background.
                Assert.Equal(Color.Black.ToArgb(), grid.GetPixel(45, 20).ToArgb())
                Assert.Equal(Color.DimGray.ToArgb(), grid.GetPixel(90, 20).ToArgb())
                Assert.Equal(Color.DimGray.ToArgb(), grid.GetPixel(45, 180).ToArgb())
                Assert.Equal(Color.DimGray.ToArgb(), grid.GetPixel(449, 9).ToArgb())
            End Using

            ' After the click the drawing is sampled from the screen rather than from the bitmap.
            form.Button1.PerformClick()
            Using screen As New Bitmap(900, 360)
                Using g As Graphics = Graphics.FromImage(screen)
                    ' PointToScreen(Point.Empty) maps the client origin to the screen, so screen
                    ' pixel (x, y) is client pixel (x, y).
                    g.CopyFromScreen(form.PointToScreen(Point.Empty), Point.Empty, screen.Size)
                End Using
                Assert.Equal(Color.Lime.ToArgb(), screen.GetPixel(100, 40).ToArgb())
                Assert.Equal(Color.Black.ToArgb(), screen.GetPixel(300, 100).ToArgb())
            End Using
        End Using
    End Sub

End Class
