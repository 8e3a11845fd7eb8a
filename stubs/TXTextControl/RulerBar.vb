' Stand-in for TX Text Control's RulerBar (TXTextControl.RulerBar), which can't be had here: a plain
' ruler strip above a TextControl, marked in inches and eighths (the program only sizes it).

Public Class RulerBar
    Inherits Control

    Public Sub New()
        Height = 25
        SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim eighth As Single = e.Graphics.DpiX / 8
        Dim bottom As Integer = Height - 1
        e.Graphics.DrawLine(SystemPens.ControlDark, 0, bottom, Width, bottom)
        Dim mark As Integer = 1
        While mark * eighth < Width
            Dim x As Single = mark * eighth
            If mark Mod 8 = 0 Then
                e.Graphics.DrawLine(SystemPens.ControlText, x, bottom, x, bottom - Height \ 2)
                e.Graphics.DrawString(CStr(mark \ 8), Font, SystemBrushes.ControlText, x + 1, 1)
            Else
                e.Graphics.DrawLine(SystemPens.ControlText, x, bottom, x, bottom - If(mark Mod 4 = 0, Height \ 3, Height \ 6))
            End If
            mark += 1
        End While
    End Sub
End Class
