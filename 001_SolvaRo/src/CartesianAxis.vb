''' <summary>
''' Draws two faint green axis lines. The constructor builds one Carattere per axis from two point
''' tokens set at plus and minus half the given size, then builds each path once. Paint then draws
''' both axes with one shared pen and disposes it afterwards.
''' </summary>
Public Class CartesianAxis

    Private X, Y As Carattere

    Public Sub New(ByVal Size As PointF)
        X = New Carattere(Size.X, 0)
        Y = New Carattere(0, Size.Y)

        X.AddToken(New Token(eTypeToken.Point, 0, -Size.X / 2, 0, Single.NaN))
        X.AddToken(New Token(eTypeToken.Point, 0, Size.X / 2, 0, Single.NaN))
        Y.AddToken(New Token(eTypeToken.Point, Size.Y / 2, 0, 0, Single.NaN))
        Y.AddToken(New Token(eTypeToken.Point, -Size.Y / 2, 0, 0, Single.NaN))

        X.UpdatePath()
        Y.UpdatePath()
    End Sub

    Public Sub Paint(ByRef sender As Object, ByRef e As System.Windows.Forms.PaintEventArgs)
        Dim p As New Pen(Color.FromArgb(60, 0, 255, 0))
        ' The width is the inverse of the horizontal DPI, so at 96 DPI it is 1/96.
        p.Width = 1 / e.Graphics.DpiX

        X.Draw(e.Graphics, p, p, p, p, p, True, False, False, 255, False, True)
        Y.Draw(e.Graphics, p, p, p, p, p, True, False, False, 255, False, True)
        p.Dispose()
    End Sub
End Class
