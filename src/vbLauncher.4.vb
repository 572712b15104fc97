' Runs the launcher's tile menu and a simulated four-digit seven-segment display. Each tile click
' sets the header, slides examplePage in from the left with a Telerik property animation, and
' places the matching panel 130 pixels below the page's top; the FIX tile first resets display,
' scan and progress state. GESTIONE_DisplayCHAR, called once per tick, writes pending segment
' bytes into tmp_Show_Cifra. The per-digit refresh methods draw those bytes and copy them into
' Show_Cifra, so the two arrays differ only while a redraw is still owed. Drawing reads the
' geometry that DISP_AggiornaDimensioneDisplay loads into Segmenti_Cifra.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Themes
Imports Telerik.WinControls.Enumerations
Imports Telerik.WinControls.Styles
Imports Telerik.WinControls.Layouts
Imports Telerik.WinControls.Timeline
Imports Telerik.WinControls.Keyboard
Imports System.Drawing.Drawing2D
Imports System.Management

Partial Public Class vbLauncher
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' The panorama's current width is the slide distance for every page-open animation, so each
    ''' page starts exactly one panorama-width off to the left.
    ''' </summary>
    Private WithEvents radPanorama As RadPanorama

    ''' <summary>
    ''' Opens the Fixture Remote page after putting the remote into a known starting state: the
    ''' timeout miss count is zeroed, the blink counter is loaded with the off length, the digit
    ''' buffer and LCD are cleared, and the scan button, progress bar and splitter positions are
    ''' restored.
    ''' </summary>
    Private Sub radTile_FIX_Click(sender As Object, e As EventArgs) Handles radTile_FIX.Click
        COMM_Timeout_Fix_MISS = 0
        ' The counter is loaded with the off length here; GESTIONE_DisplayCHAR starts its first
        ' lit phase only after it counts this down to zero.
        COMM_cntTIME_Display = TIME_DISPLAY_OFF
        DISP_ResetDisplaySEG()
        DISP_ResetDisplayLCD()
        ' Bit 2 enables the blink logic in GESTIONE_DisplayCHAR. Clearing bits 3 and 5 makes it
        ' take the COD-ID branch, because bit 5 is tested first and bit 3 second.
        ctrlDISPLAY.Set(2, True)
        ctrlDISPLAY.Set(3, False)
        ctrlDISPLAY.Set(5, False)
        Me.SplitContainer1.SplitterDistance = 119
        Me.SplitContainer3.SplitterDistance = 303
        Me.btnSCAN.Text = "START SCAN"
        ctrlCOMM.Set(1, False)
        Me.layoutTasti.Visible = True
        Me.pgbScansione.Dock = DockStyle.None
        ' The bar is reset to 1 and undocked before it is hidden, so the next scan starts from a
        ' small value and not from where the last one stopped.
        Me.pgbScansione.Value1 = 1
        Me.pgbScansione.Visible = False
        InizializzaFixtureInfo()
        Me.cmbFIX_List.Enabled = True
        currentExample = "Fixture Remote"
        headerLabel.Text = "Fixture Remote"
        backButton.Visibility = Telerik.WinControls.ElementVisibility.Visible
        examplePage.Margin = New Padding(0, 140, 0, 0)
        ' Sets the start offset directly before the animation begins, so the page does not flash
        ' at its final spot before the first frame.
        examplePage.PositionOffset = New SizeF(-Me.radPanorama.Width, 0)
        examplePage.BackColor = Color.WhiteSmoke
        examplePage.Visibility = Telerik.WinControls.ElementVisibility.Visible
        ' Animates PositionOffset from minus the panorama width to zero in 10 ms steps. The frame
        ' count is 8000 divided by the form width, truncated by Fix; a 1000-pixel form gives 8
        ' frames, and a form wider than 8000 pixels gives 0.
        Dim animazione As New AnimatedPropertySetting(examplePage.PositionOffsetProperty, New SizeF(-Me.radPanorama.Width, 0), SizeF.Empty, Fix(8000 / Me.Width), 10)
        ' A new animation object is built on every click, so the handler is attached to that
        ' object only and does not pile up on one shared setting.
        AddHandler animazione.AnimationFinished, AddressOf Me.OnExampleOpened
        animazione.ApplyValue(Me.examplePage)
        Me.lblVersione.Visible = False

        ' The panel is placed from examplePage.Location at the time of the click, 130 pixels below
        ' its top, which is inside the 140-pixel top margin set above.
        Me.panelFIX.Left = examplePage.Location.X
        Me.panelFIX.Top = examplePage.Location.Y + 130
        Me.panelFIX.Visible = True
    End Sub

    ''' <summary>
    ''' Same open sequence as the FIX tile, with a SlateGray page and the DMX panel, but with no
    ''' reset of the display or scan state.
    ''' </summary>
    Private Sub radTile_DMX_Click(sender As Object, e As EventArgs) Handles radTile_DMX.Click
        currentExample = "1-512 DMX Channels"
        headerLabel.Text = "1-512 DMX Channels"
        backButton.Visibility = Telerik.WinControls.ElementVisibility.Visible
        examplePage.Margin = New Padding(0, 140, 0, 0)
        examplePage.PositionOffset = New SizeF(-Me.radPanorama.Width, 0)
        examplePage.BackColor = Color.SlateGray
        examplePage.Visibility = Telerik.WinControls.ElementVisibility.Visible
        Dim animazione As New AnimatedPropertySetting(examplePage.PositionOffsetProperty, New SizeF(-Me.radPanorama.Width, 0), SizeF.Empty, Fix(8000 / Me.Width), 10)
        AddHandler animazione.AnimationFinished, AddressOf Me.OnExampleOpened
        animazione.ApplyValue(Me.examplePage)
        Me.lblVersione.Visible = False

        Me.panelDMX.Left = examplePage.Location.X
        Me.panelDMX.Top = examplePage.Location.Y + 130
        Me.panelDMX.Visible = True
    End Sub

    ''' <summary>
    ''' Same open sequence, except InizializzaPannelloMAP runs right after the animation is started,
    ''' so the map panel is filled while the page slides in.
    ''' </summary>
    Private Sub radTile_MAP_Click(sender As Object, e As EventArgs) Handles radTile_MAP.Click
        currentExample = "Fixture Select"
        headerLabel.Text = "Fixture Select"
        backButton.Visibility = Telerik.WinControls.ElementVisibility.Visible
        examplePage.Margin = New Padding(0, 140, 0, 0)
        examplePage.PositionOffset = New SizeF(-Me.radPanorama.Width, 0)
        examplePage.BackColor = Color.SlateGray
        examplePage.Visibility = Telerik.WinControls.ElementVisibility.Visible
        Dim animazione As New AnimatedPropertySetting(examplePage.PositionOffsetProperty, New SizeF(-Me.radPanorama.Width, 0), SizeF.Empty, Fix(8000 / Me.Width), 10)
        AddHandler animazione.AnimationFinished, AddressOf Me.OnExampleOpened
        animazione.ApplyValue(Me.examplePage)
        InizializzaPannelloMAP()
        Me.lblVersione.Visible = False

        Me.panelMAP.Left = examplePage.Location.X
        Me.panelMAP.Top = examplePage.Location.Y + 130
        Me.panelMAP.Visible = True
    End Sub

    ''' <summary>
    ''' Same open sequence for the service panel. InizializzaPannelloSERVICE runs before the panel
    ''' is positioned and shown.
    ''' </summary>
    Private Sub radTile_SERVICE_Click(sender As Object, e As EventArgs) Handles radTile_SERVICE.Click
        currentExample = "Service Links"
        headerLabel.Text = "Service Links"
        backButton.Visibility = Telerik.WinControls.ElementVisibility.Visible
        examplePage.Margin = New Padding(0, 140, 0, 0)
        examplePage.PositionOffset = New SizeF(-Me.radPanorama.Width, 0)
        examplePage.BackColor = Color.SlateGray
        examplePage.Visibility = Telerik.WinControls.ElementVisibility.Visible
        Dim animazione As New AnimatedPropertySetting(examplePage.PositionOffsetProperty, New SizeF(-Me.radPanorama.Width, 0), SizeF.Empty, Fix(8000 / Me.Width), 10)
        AddHandler animazione.AnimationFinished, AddressOf Me.OnExampleOpened
        animazione.ApplyValue(Me.examplePage)
        Me.lblVersione.Visible = False

        InizializzaPannelloSERVICE()

        Me.panelLINK_DEL.Left = examplePage.Location.X
        Me.panelLINK_DEL.Top = examplePage.Location.Y + 130
        Me.panelLINK_DEL.Visible = True
    End Sub

    ''' <summary>
    ''' Same open sequence for the downloads panel, which is shown without any initialisation call.
    ''' </summary>
    Private Sub radTile_DOWNLOADS_Click(sender As Object, e As EventArgs) Handles radTile_DOWNLOADS.Click
        currentExample = "DMX512 Downloads Links"
        headerLabel.Text = "DMX512 Downloads Links"
        backButton.Visibility = Telerik.WinControls.ElementVisibility.Visible
        examplePage.Margin = New Padding(0, 140, 0, 0)
        examplePage.PositionOffset = New SizeF(-Me.radPanorama.Width, 0)
        examplePage.BackColor = Color.SlateGray
        examplePage.Visibility = Telerik.WinControls.ElementVisibility.Visible
        Dim animazione As New AnimatedPropertySetting(examplePage.PositionOffsetProperty, New SizeF(-Me.radPanorama.Width, 0), SizeF.Empty, Fix(8000 / Me.Width), 10)
        AddHandler animazione.AnimationFinished, AddressOf Me.OnExampleOpened
        animazione.ApplyValue(Me.examplePage)
        Me.lblVersione.Visible = False

        Me.panelLINK_DMX.Left = examplePage.Location.X
        Me.panelLINK_DMX.Top = examplePage.Location.Y + 130
        Me.panelLINK_DMX.Visible = True
    End Sub

    Public Sub InizializzaInterfacciaGrafica()
    End Sub

#Region "--- DISPLAY SEGMENTI ---"

    ''' <summary>
    ''' Chooses the segment geometry from the LCD panel's exact width: 260 selects the mini set with
    ''' PixelDimension 2, 388 the small set with 3, and 516 the large set with 4. Any other width
    ''' matches no case, so the previous geometry and PixelDimension stay in force.
    ''' </summary>
    Public Sub DISP_AggiornaDimensioneDisplay()
        Select Case panel_Display_LCD.Width
            Case 260
                DISP_CaricaCoordinateSegmentiDisplay(2)
                PixelDimension = 2
            Case 388
                DISP_CaricaCoordinateSegmentiDisplay(1)
                PixelDimension = 3
            Case 516
                DISP_CaricaCoordinateSegmentiDisplay(0)
                PixelDimension = 4
        End Select
    End Sub

    ''' <summary>
    ''' Loads the fixed segment metrics for size 0 (large), 1 (small) or 2 (mini), and reads the
    ''' digit height and a quarter of the width from panel_Display_SEG. Any other value changes
    ''' nothing. For size 0, the top bar is drawn at y 13, the middle at 3*13+83 = 122 and the
    ''' bottom at 5*13+2*83 = 231.
    ''' </summary>
    Private Sub DISP_CaricaCoordinateSegmentiDisplay(dimensione As Integer)
        If dimensione = 0 Then  ' grande
            Segmenti_Cifra.x_start = 18
            Segmenti_Cifra.o_delta = 9
            Segmenti_Cifra.v_delta = 13
            Segmenti_Cifra.seg_len = 83
            Segmenti_Cifra.Dimensione = 20
            ' An Inclinazione of 0 keeps the digit upright. The drawing code shifts the top bar by
            ' 2*Inclinazione and the middle by 1*Inclinazione, so a positive value would slant the
            ' digit.
            Segmenti_Cifra.Inclinazione = 0
            Segmenti_Cifra.Altezza = panel_Display_SEG.Height
            Segmenti_Cifra.Larghezza = panel_Display_SEG.Width / 4
        ElseIf dimensione = 1 Then  ' piccolo
            Segmenti_Cifra.x_start = 13
            Segmenti_Cifra.o_delta = 6
            Segmenti_Cifra.v_delta = 8
            Segmenti_Cifra.seg_len = 67
            Segmenti_Cifra.Dimensione = 12
            Segmenti_Cifra.Inclinazione = 0
            Segmenti_Cifra.Altezza = panel_Display_SEG.Height
            Segmenti_Cifra.Larghezza = panel_Display_SEG.Width / 4
        ElseIf dimensione = 2 Then  ' mini
            Segmenti_Cifra.x_start = 11
            Segmenti_Cifra.o_delta = 4
            Segmenti_Cifra.v_delta = 6
            Segmenti_Cifra.seg_len = 42
            Segmenti_Cifra.Dimensione = 9
            Segmenti_Cifra.Inclinazione = 0
            Segmenti_Cifra.Altezza = panel_Display_SEG.Height
            Segmenti_Cifra.Larghezza = panel_Display_SEG.Width / 4
        End If

    End Sub

    ''' <summary>
    ''' Splits the LCD panel into four equal character panels laid out left to right. For a width of
    ''' 516 each panel is 129 wide, with left edges at 0, 129, 258 and 387. The work is skipped
    ''' while ctrlDISPLAY bit 0 is set.
    ''' </summary>
    Private Sub panel_Display_LCD_LocationChanged(sender As Object, e As EventArgs) Handles panel_Display_LCD.LocationChanged
        If Not ctrlDISPLAY.Get(0) Then
            ' The panels are hidden while they are resized and moved and shown again at the end,
            ' so no half-laid-out state is painted.
            Me.panelDisplay_Char1.Visible = False
            Me.panelDisplay_Char2.Visible = False
            Me.panelDisplay_Char3.Visible = False
            Me.panelDisplay_Char4.Visible = False

            Me.panelDisplay_Char1.Width = Me.panel_Display_LCD.Width / 4
            Me.panelDisplay_Char1.Height = Me.panel_Display_LCD.Height
            Me.panelDisplay_Char2.Width = Me.panel_Display_LCD.Width / 4
            Me.panelDisplay_Char2.Height = Me.panel_Display_LCD.Height
            Me.panelDisplay_Char3.Width = Me.panel_Display_LCD.Width / 4
            Me.panelDisplay_Char3.Height = Me.panel_Display_LCD.Height
            Me.panelDisplay_Char4.Width = Me.panel_Display_LCD.Width / 4
            Me.panelDisplay_Char4.Height = Me.panel_Display_LCD.Height
            Me.panelDisplay_Char1.Top = 0
            Me.panelDisplay_Char2.Top = 0
            Me.panelDisplay_Char3.Top = 0
            Me.panelDisplay_Char4.Top = 0
            Me.panelDisplay_Char1.Left = 0
            Me.panelDisplay_Char2.Left = Me.panelDisplay_Char1.Left + Me.panelDisplay_Char1.Width
            Me.panelDisplay_Char3.Left = Me.panelDisplay_Char2.Left + Me.panelDisplay_Char2.Width
            Me.panelDisplay_Char4.Left = Me.panelDisplay_Char3.Left + Me.panelDisplay_Char3.Width
            Me.panelDisplay_Char1.Visible = True
            Me.panelDisplay_Char2.Visible = True
            Me.panelDisplay_Char3.Visible = True
            Me.panelDisplay_Char4.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Runs once per tick. With ctrlDISPLAY bit 2 set, bit 4 alternates between a blank phase of
    ''' TIME_DISPLAY_OFF ticks and a lit phase of TIME_DISPLAY_ON ticks, so the ID code blinks 10 on
    ''' and 5 off. Digits are only written to tmp_Show_Cifra here, and the changed ones are redrawn
    ''' at the end.
    ''' </summary>
    Public Sub GESTIONE_DisplayCHAR()
        ' With bit 2 clear, none of the blink logic runs and tmp_Show_Cifra keeps whatever was
        ' last written, but the redraw check below still runs.
        If ctrlDISPLAY.Get(2) Then  ' RICHIESTA FISSO SIGLA

            ' The decrement stops at zero, so a counter that is already 0 makes the toggle below
            ' happen on this same tick.
            If COMM_cntTIME_Display > 0 Then COMM_cntTIME_Display -= 1

            If COMM_cntTIME_Display = 0 Then
                If ctrlDISPLAY.Get(4) Then
                    ctrlDISPLAY.Set(4, False)
                    COMM_cntTIME_Display = TIME_DISPLAY_OFF
                    tmp_Show_Cifra(0) = 0
                    tmp_Show_Cifra(1) = 0
                    tmp_Show_Cifra(2) = 0
                    tmp_Show_Cifra(3) = 0
                Else
                    ctrlDISPLAY.Set(4, True)
                    COMM_cntTIME_Display = TIME_DISPLAY_ON
                    ' Bit 5 takes priority over bit 3. Each table entry is XORed with 255, which
                    ' inverts all eight bits before they are used as segment bits.
                    If ctrlDISPLAY.Get(5) Then  ' PIU RICHIESTO TIPO
                        tmp_Show_Cifra(0) = TabellaDisplay(39) Xor 255
                        tmp_Show_Cifra(1) = TabellaDisplay(41) Xor 255
                        tmp_Show_Cifra(2) = TabellaDisplay(27) Xor 255
                        tmp_Show_Cifra(3) = TabellaDisplay(28) Xor 255
                    Else
                        If Not ctrlDISPLAY.Get(3) Then  '------------- VISUALIZZAZIONE COD-ID ------------
                            tmp_Show_Cifra(0) = TabellaDisplay(40) Xor 255
                            tmp_Show_Cifra(1) = TabellaDisplay(50) Xor 255
                            tmp_Show_Cifra(2) = TabellaDisplay(42) Xor 255
                            tmp_Show_Cifra(3) = TabellaDisplay(42) Xor 255
                        Else    '----------- VISUALIZZAZIONE VERSION MODEL -------
                            tmp_Show_Cifra(0) = TabellaDisplay(42) Xor 255
                            tmp_Show_Cifra(1) = TabellaDisplay(25) Xor 255
                            tmp_Show_Cifra(2) = TabellaDisplay(33) Xor 255
                            tmp_Show_Cifra(3) = TabellaDisplay(44) Xor 255
                            ' In this branch bit 4 is cleared again right away. On every expiry
                            ' the lit branch is therefore taken once more, so the version text is
                            ' rewritten every TIME_DISPLAY_OFF ticks and is never blanked.
                            ctrlDISPLAY.Set(4, False)
                            COMM_cntTIME_Display = TIME_DISPLAY_OFF
                        End If
                    End If
                End If
            End If

        End If
        ' verifica modifica dato
        If Not panel_Display_SEG.Visible Then
            ' While the segment panel is hidden, the pending digits are treated as already drawn.
            ' When the panel reappears, nothing is redrawn until one of the digits changes again
            ' or a Paint event fires.
            Array.Copy(tmp_Show_Cifra, Show_Cifra, 4)
            Exit Sub
        End If

        ' Only digits whose byte changed are redrawn. Each refresh method copies its own
        ' tmp_Show_Cifra entry into Show_Cifra, so the next tick sees no difference.
        If Show_Cifra(0) <> tmp_Show_Cifra(0) Then DISP_panelDisplay_Char1_Refresh()
        If Show_Cifra(1) <> tmp_Show_Cifra(1) Then DISP_panelDisplay_Char2_Refresh()
        If Show_Cifra(2) <> tmp_Show_Cifra(2) Then DISP_panelDisplay_Char3_Refresh()
        If Show_Cifra(3) <> tmp_Show_Cifra(3) Then DISP_panelDisplay_Char4_Refresh()

    End Sub

    ''' <summary>
    ''' Clears only the pending bytes. Show_Cifra keeps its old values, so on the next tick any
    ''' digit that had lit segments differs and is redrawn with every segment off.
    ''' </summary>
    Public Sub DISP_ResetDisplaySEG()
        Array.Clear(Me.tmp_Show_Cifra, 0, 4)
    End Sub

    ''' <summary>
    ''' Draws digit 1 into an off-screen buffer and copies it to the panel in one Render call. Unlit
    ''' segments are still drawn in ColorSegmentOFF, so they show as dim outlines. Nothing is drawn
    ''' while ctrlSYSTEM bit 0 or bit 1 is set, and in that case Show_Cifra(0) is not updated
    ''' either.
    ''' </summary>
    Public Sub DISP_panelDisplay_Char1_Refresh()

            If Not ctrlSYSTEM.Get(0) AndAlso Not ctrlSYSTEM.Get(1) Then

                Dim currentContext As BufferedGraphicsContext = BufferedGraphicsManager.Current
                Dim panelGraph As Graphics = Me.panelDisplay_Char1.CreateGraphics()
                Dim bGraph As BufferedGraphics = currentContext.Allocate(panelGraph, _
                                                                     Me.panelDisplay_Char1.DisplayRectangle)
                bGraph.Graphics.SmoothingMode = SmoothingMode.HighSpeed

                Dim DrectSfondo As Rectangle = New Rectangle(0, 0, panelDisplay_Char1.Width, panelDisplay_Char1.Height)
                ' Both gradient colours are the same, so the result is a flat fill with
                ' Sfondo2_Display_SEG.
                Dim lineaDrectSfondo As LinearGradientBrush = New LinearGradientBrush(DrectSfondo, Sfondo2_Display_SEG, Sfondo2_Display_SEG, LinearGradientMode.ForwardDiagonal)
                bGraph.Graphics.FillRectangle(lineaDrectSfondo, DrectSfondo)
                lineaDrectSfondo.Dispose()

                ' The pen width is the segment thickness, and the triangle caps give each bar
                ' pointed ends.
                Dim pen As Pen = New Pen(ColorSegmentOFF, Segmenti_Cifra.Dimensione)

                pen.StartCap = LineCap.Triangle
                pen.EndCap = LineCap.Triangle

                '-------------------------

                Show_Cifra(0) = tmp_Show_Cifra(0)
                ' Bit layout used by the drawing: &H80 top bar, &H40 upper right, &H20 lower
                ' right, &H10 bottom, &H8 lower left, &H4 upper left, &H2 middle bar, &H1 the dot.
                With Segmenti_Cifra
                    pen.Color = ColorSegmentOFF
                    If (Show_Cifra(0) And &H80) = &H80 Then pen.Color = ColorSegmentON
                    ' The horizontal bars are shortened at both ends by o_delta, so they do not
                    ' run into the vertical bars.
                    bGraph.Graphics.DrawLine(pen, .x_start + .o_delta + 2 * .Inclinazione, .v_delta, .Larghezza + 2 * .Inclinazione - 2 * .o_delta - .x_start, .v_delta)

                    pen.Color = ColorSegmentOFF
                    If (Show_Cifra(0) And &H40) = &H40 Then pen.Color = ColorSegmentON
                    bGraph.Graphics.DrawLine(pen, .Larghezza + 2 * .Inclinazione - .x_start - .o_delta, 2 * .v_delta, .Larghezza + .Inclinazione - .x_start - .o_delta, 2 * .v_delta + .seg_len)

                    pen.Color = ColorSegmentOFF
                    If (Show_Cifra(0) And &H20) = &H20 Then pen.Color = ColorSegmentON
                    bGraph.Graphics.DrawLine(pen, .Larghezza + .Inclinazione - .x_start - .o_delta, 4 * .v_delta + .seg_len, .Larghezza - .x_start - .o_delta, 4 * .v_delta + 2 * .seg_len)

                    pen.Color = ColorSegmentOFF
                    If (Show_Cifra(0) And &H10) = &H10 Then pen.Color = ColorSegmentON
                    bGraph.Graphics.DrawLine(pen, .x_start + .o_delta, 5 * .v_delta + 2 * .seg_len, .Larghezza - 2 * .o_delta - .x_start, 5 * .v_delta + 2 * .seg_len)

                    pen.Color = ColorSegmentOFF
                    If (Show_Cifra(0) And &H8) = &H8 Then pen.Color = ColorSegmentON
                    bGraph.Graphics.DrawLine(pen, .x_start + .Inclinazione, 4 * .v_delta + .seg_len, .x_start, 4 * .v_delta + 2 * .seg_len)

                    pen.Color = ColorSegmentOFF
                    If (Show_Cifra(0) And &H4) = &H4 Then pen.Color = ColorSegmentON
                    bGraph.Graphics.DrawLine(pen, .x_start + 2 * .Inclinazione, 2 * .v_delta, .x_start + .Inclinazione, 2 * .v_delta + .seg_len)

                    pen.Color = ColorSegmentOFF
                    If (Show_Cifra(0) And &H2) = &H2 Then pen.Color = ColorSegmentON
                    bGraph.Graphics.DrawLine(pen, .x_start + .o_delta + .Inclinazione, 3 * .v_delta + .seg_len, .Larghezza + .Inclinazione - 2 * .o_delta - .x_start, 3 * .v_delta + .seg_len)

                    Dim fillBrush As New SolidBrush(ColorSegmentOFF)
                    If (Show_Cifra(0) And &H1) = &H1 Then fillBrush.Color = ColorSegmentON
                    ' The dot is a filled circle, Dimensione across, placed at the right edge at
                    ' the height of the bottom bar.
                    bGraph.Graphics.FillEllipse(fillBrush, .Larghezza - .x_start - .o_delta, 5 * .v_delta + 2 * .seg_len, .Dimensione, .Dimensione)
                    fillBrush.Dispose()
                End With

                pen.Dispose()

                '-------------------------

                bGraph.Render()
                bGraph.Dispose()
                panelGraph.Dispose()
                currentContext.Dispose()
            End If
    End Sub
    ''' <summary>
    ''' A repaint of the panel redraws the digit through the refresh method, not through e.Graphics.
    ''' As a side effect it also commits the pending byte to Show_Cifra.
    ''' </summary>
    Private Sub panelDisplay_Char1_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles panelDisplay_Char1.Paint
        DISP_panelDisplay_Char1_Refresh()
    End Sub

    ''' <summary>
    ''' Same as the digit 1 drawing, but it reads and commits index 1 and draws into
    ''' panelDisplay_Char2.
    ''' </summary>
    Public Sub DISP_panelDisplay_Char2_Refresh()

            If Not ctrlSYSTEM.Get(0) AndAlso Not ctrlSYSTEM.Get(1) Then

                Dim currentContext As BufferedGraphicsContext = BufferedGraphicsManager.Current
                Dim panelGraph As Graphics = Me.panelDisplay_Char2.CreateGraphics()
                Dim bGraph As BufferedGraphics = currentContext.Allocate(panelGraph, _
                                                                     Me.panelDisplay_Char2.DisplayRectangle)
                bGraph.Graphics.SmoothingMode = SmoothingMode.HighSpeed

                Dim DrectSfondo As Rectangle = New Rectangle(0, 0, panelDisplay_Char2.Width, panelDisplay_Char2.Height)
                Dim lineaDrectSfondo As LinearGradientBrush = New LinearGradientBrush(DrectSfondo, Sfondo2_Display_SEG, Sfondo2_Display_SEG, LinearGradientMode.ForwardDiagonal)
                bGraph.Graphics.FillRectangle(lineaDrectSfondo, DrectSfondo)
                lineaDrectSfondo.Dispose()

                Dim pen As Pen = New Pen(ColorSegmentOFF, Segmenti_Cifra.Dimensione)

                pen.StartCap = LineCap.Triangle
                pen.EndCap = LineCap.Triangle

                '-------------------------

                Show_Cifra(1) = tmp_Show_Cifra(1)
                With Segmenti_Cifra
                    pen.Color = ColorSegmentOFF
                    If (Show_Cifra(1) And &H80) = &H80 Then pen.Color = ColorSegmentON
                    bGraph.Graphics.DrawLine(pen, .x_start + .o_delta + 2 * .Inclinazione, .v_delta, .Larghezza + 2 * .Inclinazione - 2 * .o_delta - .x_start, .v_delta)

                    pen.Color = ColorSegmentOFF
                    If (Show_Cifra(1) And &H40) = &H40 Then pen.Color = ColorSegmentON
                    bGraph.Graphics.DrawLine(pen, .Larghezza + 2 * .Inclinazione - .x_start - .o_delta, 2 * .v_delta, .Larghezza + .Inclinazione - .x_start - .o_delta, 2 * .v_delta + .seg_len)

                    pen.Color = ColorSegmentOFF
                    If (Show_Cifra(1) And &H20) = &H20 Then pen.Color = ColorSegmentON
                    bGraph.Graphics.DrawLine(pen, .Larghezza + .Inclinazione - .x_start - .o_delta, 4 * .v_delta + .seg_len, .Larghezza - .x_start - .o_delta, 4 * .v_delta + 2 * .seg_len)

                    pen.Color = ColorSegmentOFF
                    If (Show_Cifra(1) And &H10) = &H10 Then pen.Color = ColorSegmentON
                    bGraph.Graphics.DrawLine(pen, .x_start + .o_delta, 5 * .v_delta + 2 * .seg_len, .Larghezza - 2 * .o_delta - .x_start, 5 * .v_delta + 2 * .seg_len)

                    pen.Color = ColorSegmentOFF
                    If (Show_Cifra(1) And &H8) = &H8 Then pen.Color = ColorSegmentON
                    bGraph.Graphics.DrawLine(pen, .x_start + .Inclinazione, 4 * .v_delta + .seg_len, .x_start, 4 * .v_delta + 2 * .seg_len)

                    pen.Color = ColorSegmentOFF
                    If (Show_Cifra(1) And &H4) = &H4 Then pen.Color = ColorSegmentON
                    bGraph.Graphics.DrawLine(pen, .x_start + 2 * .Inclinazione, 2 * .v_delta, .x_start + .Inclinazione, 2 * .v_delta + .seg_len)

                    pen.Color = ColorSegmentOFF
                    If (Show_Cifra(1) And &H2) = &H2 Then pen.Color = ColorSegmentON
                    bGraph.Graphics.DrawLine(pen, .x_start + .o_delta + .Inclinazione, 3 * .v_delta + .seg_len, .Larghezza + .Inclinazione - 2 * .o_delta - .x_start, 3 * .v_delta + .seg_len)

                    Dim fillBrush As New SolidBrush(ColorSegmentOFF)
                    If (Show_Cifra(1) And &H1) = &H1 Then fillBrush.Color = ColorSegmentON
                    bGraph.Graphics.FillEllipse(fillBrush, .Larghezza - .x_start - .o_delta, 5 * .v_delta + 2 * .seg_len, .Dimensione, .Dimensione)
                    fillBrush.Dispose()
                End With

                pen.Dispose()

                '-------------------------

                bGraph.Render()
                bGraph.Dispose()
                panelGraph.Dispose()
                currentContext.Dispose()
            End If
    End Sub
    ''' <summary>
    ''' Repaints digit 2 the same way as the digit 1 Paint handler, and also commits its pending
    ''' byte.
    ''' </summary>
    Private Sub panelDisplay_Char2_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles panelDisplay_Char2.Paint
        DISP_panelDisplay_Char2_Refresh()
    End Sub


#End Region


End Class
