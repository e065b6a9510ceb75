' Paints a grid on a black 900 by 360 area on each Paint event, with double buffering turned on at
' load. Button1 stores a diagonal line and requests a repaint, which draws the line once.
Imports System.Drawing.Drawing2D
Public Class Form1teste

    ''' <summary>
    ''' When set, the stored line is drawn on the next paint, and the flag is then cleared.
    ''' </summary>
    Dim up As Boolean = False
    Dim x, y, x1, y1 As Integer

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)

    End Sub

    Private Sub DrawGrid(ByVal g As Graphics)
        Dim rect As New Rectangle(0, 0, 900, 360)

        g.FillRectangle(Brushes.Black, rect)

        ' i takes the values 0, 90, up to 810. Vertical lines fall at x = i, and horizontal lines
        ' at y = i \ 2, from 0 to 360.
        For i As Integer = 0 To 899 Step 90
            If i < 810 Then
                g.DrawLine(Pens.DimGray, 0, i \ 2, 900, i \ 2)
            End If
            g.DrawLine(Pens.DimGray, i, 0, i, 360)

            ' At i = 450, ticks are drawn every 9 px along row y = 180 and column x = 450, with
            ' longer ticks every 45 px.
            If i = 450 Then
                For j As Integer = 0 To 899 Step 9
                    If Not (j Mod 45 = 0) Then
                        g.DrawLine(Pens.DimGray, j, (i - 90) \ 2 - 2, j, (i - 90) \ 2 + 2)
                        If j < 720 Then
                            g.DrawLine(Pens.DimGray, i - 2, j \ 2, i + 2, j \ 2)
                        End If
                    Else
                        g.DrawLine(Pens.DimGray, j, (i - 90) \ 2 - 4, j, (i - 90) \ 2 + 4)
                        If j < 720 Then
                            g.DrawLine(Pens.DimGray, i - 4, j \ 2, i + 4, j \ 2)
                        End If
                    End If
                Next
            End If
        Next

        If up = True Then
            g.DrawLine(Pens.Lime, x, y, x1, y1)
            ' Clearing up means any later repaint erases the line.
            up = False
        End If
    End Sub

    Public Sub Form1_Paint(ByVal sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        DrawGrid(e.Graphics)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        x = 0
        y = 0
        x1 = 900
        y1 = 360
        up = True
        Me.Refresh()
    End Sub
End Class
