' Stand-in for the painting of System.Windows.Forms.LinkLabel: Mono's LinkLabel draws no text when
' its TextAlign is a Middle alignment (its painter clips the text away). This one paints the
' background and draws Text in LinkColor and Font, centred as MiddleCenter asks; the rest is the
' real LinkLabel. It stands in the program's root namespace, so the program's New LinkLabel makes it.
Friend Class LinkLabel
    Inherits System.Windows.Forms.LinkLabel

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        InvokePaintBackground(Me, e)
        TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, LinkColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
    End Sub

End Class
