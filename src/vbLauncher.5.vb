' Draws two seven-segment character panels and a 128 by 64 dot-matrix LCD panel from byte arrays,
' and handles the fixture scan, fixture map, DMX slider and keypad controls of the form. Each
' drawing routine first copies a staged tmp_ array into the array it draws from, paints into an
' off-screen BufferedGraphics sized to the panel, and pushes the finished image to the screen with
' one Render call. Drawing is skipped whenever bit 0 or bit 1 of ctrlSYSTEM is set. The scan
' button switches between two states by its caption and sets flags in ctrlDISPLAY and ctrlCOMM.
' The twelve DMX sliders act as a movable window onto DMX_Buffer, and the 250-label map is
' coloured from REMOTE_Fixture_BUFFER.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Themes
Imports System.Management
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.IO.Ports
Imports System.Runtime.InteropServices

Partial Public Class vbLauncher
    Inherits Telerik.WinControls.UI.RadForm


    ''' <summary>
    ''' Draws character 2 of the segment display. Bits of Show_Cifra(2) map to strokes as 128 top,
    ''' 64 upper right, 32 lower right, 16 bottom, 8 lower left, 4 upper left, 2 middle and 1 the
    ''' dot, so a value of 224 (128+64+32) lights the top and both right strokes. Inclinazione is
    ''' added twice at the top, once at the middle and not at the bottom, which slants the
    ''' character: with Inclinazione 3 the top stroke sits 6 pixels right of the bottom one.
    ''' </summary>
    Public Sub DISP_panelDisplay_Char3_Refresh()
        ' Both ctrlSYSTEM bits are tested before any graphics object is created, so nothing is
        ' allocated or drawn while either is set.
        If ctrlSYSTEM.Get(0) = True Then Exit Sub
        If ctrlSYSTEM.Get(1) = True Then Exit Sub
        ' Every stroke is drawn into this buffer, and the panel only changes at Render, so the
        ' segments appear all at once and not one by one.
        Dim currentContext As BufferedGraphicsContext = BufferedGraphicsManager.Current
        Dim myGraphics As Graphics = panelDisplay_Char3.CreateGraphics()
        Dim myBuffer As BufferedGraphics = currentContext.Allocate(myGraphics, panelDisplay_Char3.DisplayRectangle)
        myBuffer.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighSpeed

        'sfondo
        Dim myRectangolo As New Rectangle(0, 0, panelDisplay_Char3.Width, panelDisplay_Char3.Height)
        ' Both gradient colours are Sfondo2_Display_SEG, so the background comes out as one flat
        ' colour.
        Dim My_gradientBrush2 As New System.Drawing.Drawing2D.LinearGradientBrush(myRectangolo, Sfondo2_Display_SEG, Sfondo2_Display_SEG, Drawing2D.LinearGradientMode.ForwardDiagonal)
        myBuffer.Graphics.FillRectangle(My_gradientBrush2, myRectangolo)
        My_gradientBrush2.Dispose()

        ' The pen width Dimensione is also the diameter of the dot below, so strokes and dot scale
        ' together; triangle caps give each stroke pointed ends.
        Dim myPen As New Drawing.Pen(ColorSegmentOFF, Segmenti_Cifra.Dimensione)
        myPen.StartCap = Drawing.Drawing2D.LineCap.Triangle
        myPen.EndCap = Drawing.Drawing2D.LineCap.Triangle

        ' The staged value is latched here, so Show_Cifra(2) always holds the pattern last drawn,
        ' whatever happens to tmp_Show_Cifra(2) afterwards.
        Show_Cifra(2) = tmp_Show_Cifra(2)
        With Segmenti_Cifra
            ' Each stroke resets the colour to OFF before testing its own bit, so an unlit stroke
            ' never inherits the colour of the one before it.
            myPen.Color = ColorSegmentOFF
            If (Show_Cifra(2) And 128) = 128 Then myPen.Color = ColorSegmentON
            myBuffer.Graphics.DrawLine(myPen, .x_start + .o_delta + 2 * .Inclinazione, 1 * .v_delta, .Larghezza + 2 * .Inclinazione - 2 * .o_delta - .x_start, 1 * .v_delta)
            myPen.Color = ColorSegmentOFF
            If (Show_Cifra(2) And 64) = 64 Then myPen.Color = ColorSegmentON
            myBuffer.Graphics.DrawLine(myPen, .Larghezza + 2 * .Inclinazione - .x_start - .o_delta, 2 * .v_delta, .Larghezza + .Inclinazione - .x_start - .o_delta, 2 * .v_delta + .seg_len)
            myPen.Color = ColorSegmentOFF
            If (Show_Cifra(2) And 32) = 32 Then myPen.Color = ColorSegmentON
            myBuffer.Graphics.DrawLine(myPen, .Larghezza + .Inclinazione - .x_start - .o_delta, 4 * .v_delta + .seg_len, .Larghezza - .x_start - .o_delta, 4 * .v_delta + 2 * .seg_len)
            myPen.Color = ColorSegmentOFF
            If (Show_Cifra(2) And 16) = 16 Then myPen.Color = ColorSegmentON
            myBuffer.Graphics.DrawLine(myPen, .x_start + .o_delta, 5 * .v_delta + 2 * .seg_len, .Larghezza - 2 * .o_delta - .x_start, 5 * .v_delta + 2 * .seg_len)
            myPen.Color = ColorSegmentOFF
            If (Show_Cifra(2) And 8) = 8 Then myPen.Color = ColorSegmentON
            myBuffer.Graphics.DrawLine(myPen, .x_start + .Inclinazione, 4 * .v_delta + .seg_len, .x_start, 4 * .v_delta + 2 * .seg_len)
            myPen.Color = ColorSegmentOFF
            If (Show_Cifra(2) And 4) = 4 Then myPen.Color = ColorSegmentON
            myBuffer.Graphics.DrawLine(myPen, .x_start + 2 * .Inclinazione, 2 * .v_delta, .x_start + .Inclinazione, 2 * .v_delta + .seg_len)
            myPen.Color = ColorSegmentOFF
            If (Show_Cifra(2) And 2) = 2 Then myPen.Color = ColorSegmentON
            myBuffer.Graphics.DrawLine(myPen, .x_start + .o_delta + .Inclinazione, 3 * .v_delta + .seg_len, .Larghezza + .Inclinazione - 2 * .o_delta - .x_start, 3 * .v_delta + .seg_len)

            Dim myBrushON As New SolidBrush(ColorSegmentOFF)
            If (Show_Cifra(2) And 1) = 1 Then myBrushON.Color = ColorSegmentON
            ' The dot sits at the same height as the bottom stroke, at the right end of the
            ' character.
            myBuffer.Graphics.FillEllipse(myBrushON, .Larghezza - .x_start - .o_delta, 5 * .v_delta + 2 * .seg_len, .Dimensione, .Dimensione)
            myBrushON.Dispose()
        End With
        myPen.Dispose()

        ' Render copies the finished buffer onto the panel through the Graphics made by
        ' CreateGraphics.
        myBuffer.Render()
        myBuffer.Dispose()
        myGraphics.Dispose()
        currentContext.Dispose()
    End Sub

    ''' <summary>
    ''' Each repaint redraws the whole character through the refresh routine's own Graphics;
    ''' e.Graphics is not used.
    ''' </summary>
    Private Sub panelDisplay_Char3_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles panelDisplay_Char3.Paint
        DISP_panelDisplay_Char3_Refresh()

    End Sub

    ''' <summary>
    ''' Same drawing as the character-2 routine but for index 3; both read the shared Segmenti_Cifra
    ''' geometry, so their stroke coordinates must be edited together to keep the two characters
    ''' matching.
    ''' </summary>
    Public Sub DISP_panelDisplay_Char4_Refresh()
        If ctrlSYSTEM.Get(0) = True Then Exit Sub
        If ctrlSYSTEM.Get(1) = True Then Exit Sub
        Dim currentContext As BufferedGraphicsContext = BufferedGraphicsManager.Current
        Dim myGraphics As Graphics = panelDisplay_Char4.CreateGraphics()
        Dim myBuffer As BufferedGraphics = currentContext.Allocate(myGraphics, panelDisplay_Char4.DisplayRectangle)
        myBuffer.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighSpeed

        'sfondo
        Dim myRectangolo As New Rectangle(0, 0, panelDisplay_Char4.Width, panelDisplay_Char4.Height)
        Dim My_gradientBrush2 As New System.Drawing.Drawing2D.LinearGradientBrush(myRectangolo, Sfondo2_Display_SEG, Sfondo2_Display_SEG, Drawing2D.LinearGradientMode.ForwardDiagonal)
        myBuffer.Graphics.FillRectangle(My_gradientBrush2, myRectangolo)
        My_gradientBrush2.Dispose()

        Dim myPen As New Drawing.Pen(ColorSegmentOFF, Segmenti_Cifra.Dimensione)
        myPen.StartCap = Drawing.Drawing2D.LineCap.Triangle
        myPen.EndCap = Drawing.Drawing2D.LineCap.Triangle

        ' Latches the staged pattern for character 3, with the same bit-to-stroke mapping as
        ' character 2.
        Show_Cifra(3) = tmp_Show_Cifra(3)
        With Segmenti_Cifra
            myPen.Color = ColorSegmentOFF
            If (Show_Cifra(3) And 128) = 128 Then myPen.Color = ColorSegmentON
            myBuffer.Graphics.DrawLine(myPen, .x_start + .o_delta + 2 * .Inclinazione, 1 * .v_delta, .Larghezza + 2 * .Inclinazione - 2 * .o_delta - .x_start, 1 * .v_delta)
            myPen.Color = ColorSegmentOFF
            If (Show_Cifra(3) And 64) = 64 Then myPen.Color = ColorSegmentON
            myBuffer.Graphics.DrawLine(myPen, .Larghezza + 2 * .Inclinazione - .x_start - .o_delta, 2 * .v_delta, .Larghezza + .Inclinazione - .x_start - .o_delta, 2 * .v_delta + .seg_len)
            myPen.Color = ColorSegmentOFF
            If (Show_Cifra(3) And 32) = 32 Then myPen.Color = ColorSegmentON
            myBuffer.Graphics.DrawLine(myPen, .Larghezza + .Inclinazione - .x_start - .o_delta, 4 * .v_delta + .seg_len, .Larghezza - .x_start - .o_delta, 4 * .v_delta + 2 * .seg_len)
            myPen.Color = ColorSegmentOFF
            If (Show_Cifra(3) And 16) = 16 Then myPen.Color = ColorSegmentON
            myBuffer.Graphics.DrawLine(myPen, .x_start + .o_delta, 5 * .v_delta + 2 * .seg_len, .Larghezza - 2 * .o_delta - .x_start, 5 * .v_delta + 2 * .seg_len)
            myPen.Color = ColorSegmentOFF
            If (Show_Cifra(3) And 8) = 8 Then myPen.Color = ColorSegmentON
            myBuffer.Graphics.DrawLine(myPen, .x_start + .Inclinazione, 4 * .v_delta + .seg_len, .x_start, 4 * .v_delta + 2 * .seg_len)
            myPen.Color = ColorSegmentOFF
            If (Show_Cifra(3) And 4) = 4 Then myPen.Color = ColorSegmentON
            myBuffer.Graphics.DrawLine(myPen, .x_start + 2 * .Inclinazione, 2 * .v_delta, .x_start + .Inclinazione, 2 * .v_delta + .seg_len)
            myPen.Color = ColorSegmentOFF
            If (Show_Cifra(3) And 2) = 2 Then myPen.Color = ColorSegmentON
            myBuffer.Graphics.DrawLine(myPen, .x_start + .o_delta + .Inclinazione, 3 * .v_delta + .seg_len, .Larghezza + .Inclinazione - 2 * .o_delta - .x_start, 3 * .v_delta + .seg_len)

            Dim myBrushON As New SolidBrush(ColorSegmentOFF)
            If (Show_Cifra(3) And 1) = 1 Then myBrushON.Color = ColorSegmentON
            myBuffer.Graphics.FillEllipse(myBrushON, .Larghezza - .x_start - .o_delta, 5 * .v_delta + 2 * .seg_len, .Dimensione, .Dimensione)
            myBrushON.Dispose()
        End With
        myPen.Dispose()

        myBuffer.Render()
        myBuffer.Dispose()
        myGraphics.Dispose()
        currentContext.Dispose()
    End Sub

    ''' <summary>
    ''' Repaints character 3 by redrawing it in full.
    ''' </summary>
    Private Sub panelDisplay_Char4_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles panelDisplay_Char4.Paint
        DISP_panelDisplay_Char4_Refresh()

    End Sub



    '################################################################################################################
    Public Sub GESTIONE_DisplayLCD()
        ' The staged frame is copied on every call, even when no redraw follows, so PixelLCD
        ' always holds the latest 1024 bytes.
        Array.Copy(tmp_PixelLCD, PixelLCD, 1024)
        If panel_Display_LCD.Visible = False Then Exit Sub
        ' A redraw happens only on request through bit 1 of ctrlDISPLAY; while the panel is hidden
        ' the request stays set, so the frame is drawn as soon as the panel is visible again.
        If ctrlDISPLAY.Get(1) = False Then Exit Sub
        DISP_panel_Display_LCD_Refresh()
        ' Clearing the request after drawing makes each request produce exactly one redraw.
        ctrlDISPLAY.Set(1, False)
    End Sub

    Public Sub DISP_ResetDisplayLCD()
        ' Only the staged copy is cleared; the blank frame reaches the screen through
        ' GESTIONE_DisplayLCD's copy and the next requested redraw.
        Array.Clear(tmp_PixelLCD, 0, 1024)
    End Sub

    ''' <summary>
    ''' Draws 8 pages of 128 columns, each PixelLCD byte covering eight vertically stacked pixels of
    ''' one column with bit 0 on top, so the index is page*128+column. For example, PixelLCD(130) =
    ''' &amp;H05 is page 1, column 2, and lights the pixels in rows 8 and 10 of that column.
    ''' </summary>
    Public Sub DISP_panel_Display_LCD_Refresh()
        ' Same skip rule as the segment routines: both ctrlSYSTEM bits must be clear for anything
        ' to be drawn.
        If ctrlSYSTEM.Get(1) = True Then Exit Sub
        If ctrlSYSTEM.Get(0) = True Then Exit Sub


        Dim currentContext As BufferedGraphicsContext = BufferedGraphicsManager.Current
        Dim myGraphics As Graphics = panel_Display_LCD.CreateGraphics()
        Dim myBuffer As BufferedGraphics = currentContext.Allocate(myGraphics, panel_Display_LCD.DisplayRectangle)
        myBuffer.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        myBuffer.Graphics.PixelOffsetMode = Drawing2D.PixelOffsetMode.Default
        ' With _intensità fixed at 100 the alpha is 55+200 = 255, so both pixel colours are fully
        ' opaque.
        Dim _intensità As Integer = 100
        Dim ColorPixelON As Color = Color.FromArgb(55 + _intensità * 2, 200, 200, 200)
        Dim ColorPixelOFF As Color = Color.FromArgb(55 + _intensità * 2, 0, 0, 200)

        Dim G As Byte
        Dim coordinateX As Integer
        Dim coordinateY As Integer

        Dim cnty As Integer
        Dim cntx As Integer


        'Draw Pixel ON/OFF
        Dim myBrush As New SolidBrush(ColorPixelOFF)
        For cnty = 0 To 7
            For cntx = 0 To 127
                ' Columns advance by one pixel size, while pages advance by eight, because each
                ' byte fills eight rows.
                coordinateX = cntx * PixelDimension
                ' coordinateY is the top of the page; the eight bits below add 0 to 7 pixel sizes
                ' to it.
                coordinateY = cnty * 8 * PixelDimension

                G = PixelLCD(cnty * 128 + cntx)

                myBrush.Color = ColorPixelOFF
                If (G And &H1) = &H1 Then
                    myBrush.Color = ColorPixelON
                End If
                ' OFF pixels are painted too, so the whole grid is redrawn; it spans
                ' 128*PixelDimension by 64*PixelDimension, 384 by 192 with PixelDimension 3.
                myBuffer.Graphics.FillRectangle(myBrush, New Rectangle(coordinateX, coordinateY, PixelDimension, PixelDimension))

                myBrush.Color = ColorPixelOFF
                If (G And &H2) = &H2 Then
                    myBrush.Color = ColorPixelON
                End If
                myBuffer.Graphics.FillRectangle(myBrush, New Rectangle(coordinateX, coordinateY + PixelDimension * 1, PixelDimension, PixelDimension))
                myBrush.Color = ColorPixelOFF
                If (G And &H4) = &H4 Then
                    myBrush.Color = ColorPixelON
                End If
                myBuffer.Graphics.FillRectangle(myBrush, New Rectangle(coordinateX, coordinateY + PixelDimension * 2, PixelDimension, PixelDimension))

                myBrush.Color = ColorPixelOFF
                If (G And &H8) = &H8 Then
                    myBrush.Color = ColorPixelON
                End If
                myBuffer.Graphics.FillRectangle(myBrush, New Rectangle(coordinateX, coordinateY + PixelDimension * 3, PixelDimension, PixelDimension))
                myBrush.Color = ColorPixelOFF
                If (G And &H10) = &H10 Then
                    myBrush.Color = ColorPixelON
                End If
                myBuffer.Graphics.FillRectangle(myBrush, New Rectangle(coordinateX, coordinateY + PixelDimension * 4, PixelDimension, PixelDimension))
                myBrush.Color = ColorPixelOFF
                If (G And &H20) = &H20 Then
                    myBrush.Color = ColorPixelON
                End If
                myBuffer.Graphics.FillRectangle(myBrush, New Rectangle(coordinateX, coordinateY + PixelDimension * 5, PixelDimension, PixelDimension))
                myBrush.Color = ColorPixelOFF
                If (G And &H40) = &H40 Then
                    myBrush.Color = ColorPixelON
                End If
                myBuffer.Graphics.FillRectangle(myBrush, New Rectangle(coordinateX, coordinateY + PixelDimension * 6, PixelDimension, PixelDimension))
                myBrush.Color = ColorPixelOFF
                If (G And &H80) = &H80 Then
                    myBrush.Color = ColorPixelON
                End If
                myBuffer.Graphics.FillRectangle(myBrush, New Rectangle(coordinateX, coordinateY + PixelDimension * 7, PixelDimension, PixelDimension))
            Next
        Next
        ' One brush serves all 8192 pixels, with only its colour changed, in place of a new brush
        ' per pixel.
        myBrush.Dispose()

        myBuffer.Render()
        myBuffer.Dispose()
        myGraphics.Dispose()
        currentContext.Dispose()
    End Sub


    ''' <summary>
    ''' Repaints the LCD by redrawing every pixel from PixelLCD.
    ''' </summary>
    Private Sub panel_Display_LCD_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles panel_Display_LCD.Paint
        DISP_panel_Display_LCD_Refresh()
    End Sub



    '################################################################################################################



    Private Sub btnMENU_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnMENU.MouseDown
        ' AFR_Fix_TASTI is a bitmask of held buttons: bit 3 MENU, bit 2 ENTER, bit 1 PIU, bit 0
        ' MENO. A bit is set while its button is held and cleared when it is released.
        AFR_Fix_TASTI = BitSet(AFR_Fix_TASTI, 3)
    End Sub

    Private Sub btnMENU_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnMENU.MouseUp
        AFR_Fix_TASTI = BitClear(AFR_Fix_TASTI, 3)
    End Sub

    ''' <summary>
    ''' MENU's bit is also cleared on losing focus; the other three buttons clear theirs on
    ''' MouseLeave as well as MouseUp.
    ''' </summary>
    Private Sub btnMENU_LostFocus(sender As Object, e As System.EventArgs) Handles btnMENU.LostFocus
        AFR_Fix_TASTI = BitClear(AFR_Fix_TASTI, 3)
    End Sub

    Private Sub btnENTER_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnENTER.MouseDown
        ' ENTER holds bit 2.
        AFR_Fix_TASTI = BitSet(AFR_Fix_TASTI, 2)
    End Sub

    Private Sub btnENTER_MouseLeave(sender As Object, e As System.EventArgs) Handles btnENTER.MouseLeave
        AFR_Fix_TASTI = BitClear(AFR_Fix_TASTI, 2)
    End Sub

    Private Sub btnENTER_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnENTER.MouseUp
        AFR_Fix_TASTI = BitClear(AFR_Fix_TASTI, 2)
    End Sub

    Private Sub btnMENO_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnMENO.MouseDown
        ' MENO holds bit 0.
        AFR_Fix_TASTI = BitSet(AFR_Fix_TASTI, 0)
    End Sub

    Private Sub btnMENO_MouseLeave(sender As Object, e As System.EventArgs) Handles btnMENO.MouseLeave
        AFR_Fix_TASTI = BitClear(AFR_Fix_TASTI, 0)
    End Sub

    Private Sub btnMENO_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnMENO.MouseUp
        AFR_Fix_TASTI = BitClear(AFR_Fix_TASTI, 0)
    End Sub

    Private Sub btnPIU_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnPIU.MouseDown
        ' PIU holds bit 1.
        AFR_Fix_TASTI = BitSet(AFR_Fix_TASTI, 1)
    End Sub

    Private Sub btnPIU_MouseLeave(sender As Object, e As System.EventArgs) Handles btnPIU.MouseLeave
        AFR_Fix_TASTI = BitClear(AFR_Fix_TASTI, 1)
    End Sub

    Private Sub btnPIU_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnPIU.MouseUp
        AFR_Fix_TASTI = BitClear(AFR_Fix_TASTI, 1)
    End Sub

    '#################################################################################################################################
    Public Sub InizializzaFixtureInfo()
        ' Blanks every fixture detail label and the modality list, disables both link buttons
        ' until they are set up again, and clears bit 4 of ctrlCOMM.
        lblFIX_ID.Text = ""
        lblFIX_Name.Text = ""
        lblFIX_PID.Text = ""
        lblFIX_Brand.Text = ""
        lblFIX_Version.Text = ""
        lblFIX_Channel.Text = ""
        listModality.Items.Clear()
        btnLINK_Man.Enabled = False
        btnLINK_Web.Enabled = False
        ctrlCOMM.Set(4, False)
    End Sub

    Private Sub cmbFIX_List_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbFIX_List.SelectedIndexChanged
        ' Selecting resets SelectedIndex to -1 further down; this guard makes the handler do
        ' nothing when that reset, or any cleared selection, raises the event.
        If cmbFIX_List.SelectedIndex = -1 Then Exit Sub
        ctrlCOMM.Set(4, False)
        InizializzaFixtureInfo()
        ' Val reads the leading number from the item text, so an item beginning "12" selects
        ' fixture 12; CByte raises an overflow for values above 255.
        REMOTE_Fixture_ID = CByte(Val(cmbFIX_List.Text))
        cmbFIX_List.SelectedIndex = -1
        ' The same ID-then-trigger pair is set by the map's double-click handler, so both ways of
        ' choosing a fixture behave alike.
        COMM_ShowFix_TRIGGER = 15
    End Sub

    Private Sub btnSCAN_Click(sender As Object, e As System.EventArgs) Handles btnSCAN.Click
        ' Every press, starting or stopping, resizes the display and clears both staged display
        ' buffers before the branch runs.
        DISP_AggiornaDimensioneDisplay()
        DISP_ResetDisplaySEG()
        DISP_ResetDisplayLCD()
        ' The state is read from the caption text, so both branches match these exact captions and
        ' any other text makes the press only reset the displays.
        If btnSCAN.Text = "START SCAN" Then 'STRING LINGUA INGLESE
            ' With the port closed the press shows a message and stops, leaving the caption and
            ' the controls as they were.
            If SERIAL_Port_Open = False Then
                ShowMessage("Connessione fallita", "Non è stato possibile connettersi con il dispositivo TALTEVEX. Premere F5 per riprovare.")
                Exit Sub
            End If
            COMM_cntTIME_Display = TIME_DISPLAY_OFF
            ctrlDISPLAY.Set(2, True)
            ctrlDISPLAY.Set(3, True)
            ctrlDISPLAY.Set(5, False)
            ' A scan starts from fixture 1 with no progress recorded, and the found-fixture buffer
            ' is emptied, so the map shows every fixture as absent until it is filled again.
            REMOTE_Fixture_ID = 1
            REMOTE_Fixture_SCAN = 0
            Array.Clear(REMOTE_Fixture_BUFFER, 0, REMOTE_Fixture_BUFFER.Length)
            ' Bit 1 of ctrlCOMM stays set while scanning and is cleared by the stop branch.
            ctrlCOMM.Set(1, True)

            'SCAN IN CORSO
            btnSCAN.Text = "STOP SCAN" 'STRING LINGUA INGLESE
            layoutTasti.Visible = False
            pgbScansione.Dock = DockStyle.Top
            pgbScansione.Value1 = 1
            pgbScansione.Visible = True
            ' Fixture details, the fixture list and the list control are emptied and disabled
            ' while the scan runs.
            InizializzaFixtureInfo()
            cmbFIX_List.Items.Clear()
            cmbFIX_List.Enabled = False
        ElseIf btnSCAN.Text = "STOP SCAN" Then 'STRING LINGUA INGLESE
            COMM_cntTIME_Display = TIME_DISPLAY_OFF
            ctrlDISPLAY.Set(2, True)
            ctrlDISPLAY.Set(3, False)
            ctrlDISPLAY.Set(5, False)
            ' A stop before any progress would leave the ID at 0, so it is raised to 1; the
            ' selected fixture becomes the last scan position.
            If REMOTE_Fixture_SCAN = 0 Then REMOTE_Fixture_SCAN = 1
            REMOTE_Fixture_ID = REMOTE_Fixture_SCAN
            ctrlCOMM.Set(1, False)
            btnSCAN.Text = "START SCAN" 'STRING LINGUA INGLESE
            layoutTasti.Visible = True
            pgbScansione.Dock = DockStyle.None
            ' The progress bar is reset to 1 and hidden, and the keypad layout shown again, which
            ' undoes the start branch's layout changes.
            pgbScansione.Value1 = 1
            pgbScansione.Visible = False
            InizializzaFixtureInfo()
            cmbFIX_List.Enabled = True
        End If

    End Sub

    '##########################################################################################################
    Public Sub InizializzaPannelloDMX()


    End Sub

    Private Sub radHScroll_ValueChanged(sender As Object, e As System.EventArgs) Handles radHScroll.ValueChanged
        ' The scroll value picks a page of twelve channels: labels show 1-based channel numbers
        ' while the buffer is 0-based, so page 3 shows labels 37 to 48 for buffer slots 36 to 47.
        lblTrack_01.Text = (radHScroll.Value * 12 + 1).ToString
        lblTrack_02.Text = (radHScroll.Value * 12 + 2).ToString
        lblTrack_03.Text = (radHScroll.Value * 12 + 3).ToString
        lblTrack_04.Text = (radHScroll.Value * 12 + 4).ToString
        lblTrack_05.Text = (radHScroll.Value * 12 + 5).ToString
        lblTrack_06.Text = (radHScroll.Value * 12 + 6).ToString
        lblTrack_07.Text = (radHScroll.Value * 12 + 7).ToString
        lblTrack_08.Text = (radHScroll.Value * 12 + 8).ToString
        lblTrack_09.Text = (radHScroll.Value * 12 + 9).ToString
        lblTrack_10.Text = (radHScroll.Value * 12 + 10).ToString
        lblTrack_11.Text = (radHScroll.Value * 12 + 11).ToString
        lblTrack_12.Text = (radHScroll.Value * 12 + 12).ToString

        ' Page 42 starts at channel 505 and only channels 505 to 512 exist, so the last four
        ' sliders and labels are hidden there.
        If radHScroll.Value = 42 Then
            lblTrack_09.Visible = False
            lblTrack_10.Visible = False
            lblTrack_11.Visible = False
            lblTrack_12.Visible = False
            trackDMX_09.Visible = False
            trackDMX_10.Visible = False
            trackDMX_11.Visible = False
            trackDMX_12.Visible = False
        Else
            lblTrack_09.Visible = True
            lblTrack_10.Visible = True
            lblTrack_11.Visible = True
            lblTrack_12.Visible = True
            trackDMX_09.Visible = True
            trackDMX_10.Visible = True
            trackDMX_11.Visible = True
            trackDMX_12.Visible = True
        End If


        ' Setting a slider raises its ValueChanged, which writes back to the same slot of the new
        ' page, so the buffer value is stored unchanged.
        trackDMX_01.Value = DMX_Buffer(radHScroll.Value * 12)
        trackDMX_02.Value = DMX_Buffer(radHScroll.Value * 12 + 1)
        trackDMX_03.Value = DMX_Buffer(radHScroll.Value * 12 + 2)
        trackDMX_04.Value = DMX_Buffer(radHScroll.Value * 12 + 3)
        trackDMX_05.Value = DMX_Buffer(radHScroll.Value * 12 + 4)
        trackDMX_06.Value = DMX_Buffer(radHScroll.Value * 12 + 5)
        trackDMX_07.Value = DMX_Buffer(radHScroll.Value * 12 + 6)
        trackDMX_08.Value = DMX_Buffer(radHScroll.Value * 12 + 7)
        ' On page 42 the last slot read is 42*12+7 = 511, so DMX_Buffer needs 512 entries.
        If radHScroll.Value < 42 Then
            trackDMX_09.Value = DMX_Buffer(radHScroll.Value * 12 + 8)
            trackDMX_10.Value = DMX_Buffer(radHScroll.Value * 12 + 9)
            trackDMX_11.Value = DMX_Buffer(radHScroll.Value * 12 + 10)
            trackDMX_12.Value = DMX_Buffer(radHScroll.Value * 12 + 11)
        End If

    End Sub

    Private Sub trackDMX_01_ValueChanged(sender As Object, e As System.EventArgs) Handles trackDMX_01.ValueChanged
        ' Each slider writes into the slot of the page currently selected; CByte raises an
        ' overflow if the slider value falls outside 0 to 255.
        DMX_Buffer(radHScroll.Value * 12) = CByte(trackDMX_01.Value)
    End Sub

    Private Sub trackDMX_02_ValueChanged(sender As Object, e As System.EventArgs) Handles trackDMX_02.ValueChanged
        DMX_Buffer(radHScroll.Value * 12 + 1) = CByte(trackDMX_02.Value)
    End Sub

    Private Sub trackDMX_03_ValueChanged(sender As Object, e As System.EventArgs) Handles trackDMX_03.ValueChanged
        DMX_Buffer(radHScroll.Value * 12 + 2) = CByte(trackDMX_03.Value)
    End Sub

    Private Sub trackDMX_04_ValueChanged(sender As Object, e As System.EventArgs) Handles trackDMX_04.ValueChanged
        DMX_Buffer(radHScroll.Value * 12 + 3) = CByte(trackDMX_04.Value)
    End Sub

    Private Sub trackDMX_05_ValueChanged(sender As Object, e As System.EventArgs) Handles trackDMX_05.ValueChanged
        DMX_Buffer(radHScroll.Value * 12 + 4) = CByte(trackDMX_05.Value)
    End Sub

    Private Sub trackDMX_06_ValueChanged(sender As Object, e As System.EventArgs) Handles trackDMX_06.ValueChanged
        DMX_Buffer(radHScroll.Value * 12 + 5) = CByte(trackDMX_06.Value)
    End Sub

    Private Sub trackDMX_07_ValueChanged(sender As Object, e As System.EventArgs) Handles trackDMX_07.ValueChanged
        DMX_Buffer(radHScroll.Value * 12 + 6) = CByte(trackDMX_07.Value)
    End Sub

    Private Sub trackDMX_08_ValueChanged(sender As Object, e As System.EventArgs) Handles trackDMX_08.ValueChanged
        DMX_Buffer(radHScroll.Value * 12 + 7) = CByte(trackDMX_08.Value)
    End Sub

    Private Sub trackDMX_09_ValueChanged(sender As Object, e As System.EventArgs) Handles trackDMX_09.ValueChanged
        DMX_Buffer(radHScroll.Value * 12 + 8) = CByte(trackDMX_09.Value)
    End Sub

    Private Sub trackDMX_10_ValueChanged(sender As Object, e As System.EventArgs) Handles trackDMX_10.ValueChanged
        DMX_Buffer(radHScroll.Value * 12 + 9) = CByte(trackDMX_10.Value)
    End Sub

    Private Sub trackDMX_11_ValueChanged(sender As Object, e As System.EventArgs) Handles trackDMX_11.ValueChanged
        DMX_Buffer(radHScroll.Value * 12 + 10) = CByte(trackDMX_11.Value)
    End Sub

    Private Sub trackDMX_12_ValueChanged(sender As Object, e As System.EventArgs) Handles trackDMX_12.ValueChanged
        DMX_Buffer(radHScroll.Value * 12 + 11) = CByte(trackDMX_12.Value)
    End Sub

    Private Sub btnLINK_Man_Click(sender As Object, e As System.EventArgs) Handles btnLINK_Man.Click
        ' Process.Start hands the Tag text to the shell, which opens it with its associated
        ' program; the button is disabled by InizializzaFixtureInfo until it is enabled again.
        Process.Start(btnLINK_Man.Tag.ToString)
    End Sub

    Private Sub btnLINK_Web_Click(sender As Object, e As System.EventArgs) Handles btnLINK_Web.Click
        Process.Start(btnLINK_Web.Tag.ToString)
    End Sub

    '######################################################################################
    Public Sub InizializzaPannelloMAP()
        ' Rebuilds the whole map on every call: label i shows i and is green when
        ' REMOTE_Fixture_BUFFER(i-1) is non-zero, so buffer(4) = 3 turns label 5 green while
        ' buffer(0) = 0 leaves label 1 white.
        TableLayoutPanel3.Controls.Clear()
        For i As Integer = 1 To 250
            Dim myLabel As New System.Windows.Forms.Label
            myLabel.BorderStyle = BorderStyle.FixedSingle
            myLabel.Font = New Font("Comic Sans MS", 6.0!, FontStyle.Regular, GraphicsUnit.Point)
            myLabel.Text = i.ToString
            myLabel.TextAlign = ContentAlignment.MiddleCenter
            myLabel.Dock = DockStyle.Fill
            myLabel.Margin = New Padding(1)
            If REMOTE_Fixture_BUFFER(i - 1) = 0 Then
                myLabel.BackColor = Color.White
                myLabel.ForeColor = Color.Black
            Else
                myLabel.BackColor = Color.Green
                myLabel.ForeColor = Color.White
            End If
            ' Each new label gets its own handlers; the double-click handler reads the fixture
            ' number back from the label text.
            AddHandler myLabel.MouseEnter, AddressOf labelFIX_MAP_MouseEnter
            AddHandler myLabel.MouseLeave, AddressOf labelFIX_MAP_MouseLeave
            AddHandler myLabel.DoubleClick, AddressOf labelFIX_MAP_DoubleClick
            TableLayoutPanel3.Controls.Add(myLabel)
        Next
    End Sub

    Private Sub labelFIX_MAP_DoubleClick(sender As Object, e As System.EventArgs)
        ' The fixture number is parsed from the label text, so the text must stay the plain
        ' number; label "17" gives ID 17 and buffer slot 16.
        Dim myID As Byte = CByte(Val((TryCast(sender, System.Windows.Forms.Label)).Text))
        ' Double-clicking a white label, one whose fixture is not in the buffer, does nothing.
        If REMOTE_Fixture_BUFFER(myID - 1) = 0 Then Return
        REMOTE_Fixture_ID = myID
        COMM_ShowFix_TRIGGER = 15
        ' Removes whatever control GetCurrentExampleControl returns, hides the back button and the
        ' three panels, then clicks the fixture tile in code to switch to the fixture view.
        Me.Controls.Remove(GetCurrentExampleControl())
        backButton.Visibility = Telerik.WinControls.ElementVisibility.Hidden
        panelDMX.Visible = False
        panelFIX.Visible = False
        panelMAP.Visible = False
        radTile_FIX.PerformClick()
    End Sub


End Class
