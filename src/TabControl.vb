''' <summary>
''' Tab control with DrawMode OwnerDrawFixed: it paints each tab header itself, the page's Text on
''' the dark background, since owner-drawn tabs show nothing otherwise.
''' </summary>
Public Class TabControl
    Inherits System.Windows.Forms.TabControl

    Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
        Dim Bounds As Rectangle = GetTabRect(e.Index)
        Using Back As New SolidBrush(BackColor)
            e.Graphics.FillRectangle(Back, Bounds)
        End Using
        TextRenderer.DrawText(e.Graphics, TabPages(e.Index).Text, Font, Bounds, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        MyBase.OnDrawItem(e)
    End Sub

End Class
