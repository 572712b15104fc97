' Drives the launcher window's life cycle. The constructor themes the form, builds the header and
' custom title bar inside the panorama, and starts a fade-in that timerFADE and timerSERVICE carry
' out. When the form is fully opaque, timerSERVICE opens the database, runs PresetApplication to
' reset the displays and find the FTDI serial device, and starts timer50MS. Closing through the
' title bar reverses this: it stops timer50MS, releases the port and database, fades the form out,
' and timerSERVICE then exits the application. Bits 0 and 1 of ctrlSYSTEM mark the opening and
' closing phases and decide which branch each timer tick takes.
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Timers
Imports System.Management
Imports System.Media
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Partial Public Class vbLauncher
    Inherits RadForm

#Region "Animazioni + Apertura + Ricerca Fixture"

    '=====================================
    'ANIMAZIONE OPACITA' DEL PROGRAMMA
    '=====================================
    Private Sub timerFADE_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timerFADE.Tick

        ' Opening phase. Each tick adds 0.05, so starting from 0 the value reaches 0.95 after 19
        ' ticks. It is then lifted to 0.99, and the equality test below stops the fade and hands
        ' over to timerSERVICE after 500 ms.
        If ctrlSYSTEM.Get(0) = True Then

            ' The first tick comes after the interval set by the constructor (100 ms) or by
            ' titleBar_Close (250 ms). Every later tick comes 25 ms apart.
            timerFADE.Interval = 25
            My_Opacity += 0.05D
            If My_Opacity = 0.95D Then My_Opacity = 0.99D
            Me.Opacity = My_Opacity

            If My_Opacity = 0.99D Then
                timerFADE.Enabled = False
                timerSERVICE.Interval = 500
                timerSERVICE.Enabled = True
            End If

        End If

        ' Closing phase, started by titleBar_Close at 0.95. Nineteen steps of 0.05 bring the value
        ' to 0, which stops the fade and schedules timerSERVICE after 50 ms so that it exits the
        ' application.
        If ctrlSYSTEM.Get(1) = True Then

            timerFADE.Interval = 25
            My_Opacity -= 0.05D
            Me.Opacity = My_Opacity

            If My_Opacity = 0 Then
                timerFADE.Enabled = False
                timerSERVICE.Interval = 50
                timerSERVICE.Enabled = True
            End If

        End If

    End Sub
    '=====================================

    '=====================================
    'TIMER SERVIZIO EVENTI UI
    '=====================================
    Private Sub timerSERVICE_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timerSERVICE.Tick

        ' timerSERVICE works as a one-shot delay: it disables itself at once, so its work runs a
        ' single time for each start.
        timerSERVICE.Enabled = False

        If ctrlSYSTEM.Get(0) = True Then
            ' Clearing bit 0 ends the opening phase, so neither timer repeats the start-up work.
            ctrlSYSTEM.Set(0, False)
            Me.Focus()

            ' The database connection is opened before PresetApplication, and timer50MS starts
            ' only after the serial search has run.
            Call ACCESS_ApriConnessione()
            Call PresetApplication()

            timer50MS.Interval = 50
            timer50MS.Enabled = True
            Exit Sub
        End If

        ' Reached only in the closing phase, after the fade-out has brought the opacity to 0.
        If ctrlSYSTEM.Get(1) = True Then Application.Exit()

    End Sub
    '=====================================

#End Region

#Region "Interfaccia Utente (UI) + Starter"

    ''' <summary>
    ''' Shows an exception in a message box with its message, the given module name and the name of
    ''' the method that threw it. Being Shared, it needs no form instance.
    ''' </summary>
    Public Shared Sub DisplayException(ByVal moduleName As String, ByVal e As Exception)
        Dim message As String = "Exception: " + e.Message + ControlChars.CrLf & "Module: " + moduleName + ControlChars.CrLf + "Method: " + e.TargetSite.Name
        Dim caption As String = "Unexpected Exception"

        MessageBox.Show(message, caption, MessageBoxButtons.OK)
    End Sub

#Region "Constructors"

    ''' <summary>
    ''' Builds the themed form and its panorama chrome, then starts the fade-in. Work that needs the
    ''' database or the serial port waits until timerSERVICE runs once the form is opaque.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        Dim metroBlueTheme As New Telerik.WinControls.Themes.TelerikMetroBlueTheme()
        ' The form and the panorama both take the theme name that the loaded package defines, so
        ' the names set below must match the theme in that file.
        ThemeResolutionService.LoadPackageFile("RemotoLiteLauncher.tssp")
        Me.ThemeName = "RemotoLiteLauncher"

        Me.Width = 642
        Me.Height = 516

        radPanorama.ThemeName = "RemotoLiteLauncher"
        radPanorama.ScrollingBackground = True
        radPanorama.PanelImage = My.Resources.bg_pattern
        radPanorama.PanoramaElement.BackgroundImagePrimitive.ImageLayout = ImageLayout.Tile
        AddHandler radPanorama.SizeChanged, AddressOf radPanorama_SizeChanged
        radPanorama.ScrollBarAlignment = HorizontalScrollAlignment.Bottom
        radPanorama.ScrollBarThickness = 5
        radPanorama.PanoramaElement.GradientStyle = GradientStyles.Solid
        radPanorama.PanoramaElement.DrawFill = True
        radPanorama.PanoramaElement.BackColor = Color.FromArgb(1, 23, 117)

        ' Limiting the built-in title bar to one pixel of height leaves room for the custom
        ' titleBar that PrepareTitleBar places inside the panorama.
        Me.FormElement.TitleBar.MaxSize = New Size(0, 1)
        Me.Text = "PribeTix"
        Me.Icon = My.Resources.Logo

        ' examplePage stays collapsed until UnloadExample makes it visible for its slide
        ' animation.
        examplePage = New LightVisualElement()
        examplePage.DrawText = False
        examplePage.DrawFill = True
        examplePage.GradientStyle = GradientStyles.Solid
        examplePage.Visibility = ElementVisibility.Collapsed
        radPanorama.PanoramaElement.Children.Add(examplePage)

        PrepareHeader()
        PrepareTitleBar()

        ' Joins U, a dot, then H and L with no separator between them. For example, U=1, H=2, L=3
        ' gives "1.23".
        lblVersione.Text = SOFTWARE_VERSIONE_U.ToString & "." & SOFTWARE_VERSIONE_H.ToString & SOFTWARE_VERSIONE_L.ToString

        ' IntPtr.Size is 8 in a 64-bit process and 4 in a 32-bit one, so the chosen provider
        ' string matches the bitness the program runs as.
        Is64bit = (IntPtr.Size = 8)
        If Is64bit Then
            DATABASE_PROVIDER = DATABASE_PROVIDER_64
        Else
            DATABASE_PROVIDER = DATABASE_PROVIDER_32
        End If

        ' Enters the opening phase: bit 0 set, bit 1 clear and opacity 0. The first fade tick
        ' comes after 100 ms.
        ctrlSYSTEM.Set(0, True)
        ctrlSYSTEM.Set(1, False)
        My_Opacity = 0
        timerFADE.Interval = 100
        timerFADE.Enabled = True
    End Sub

#End Region

#Region "Private Methods"

#Region "Page preparation"

    ''' <summary>
    ''' Adds a horizontal row 35 pixels below the top of the panorama. It holds the back button,
    ''' hidden until a page shows it, and the title label.
    ''' </summary>
    Private Sub PrepareHeader()
        ' Container panel for the title and the back button
        Dim headerContainer As New StackLayoutElement()
        headerContainer.Orientation = Windows.Forms.Orientation.Horizontal
        headerContainer.Margin = New Padding(0, 35, 0, 0)
        ' The container and the label pass mouse input to their parent instead of handling it, so
        ' dragging over the header still reaches the panorama's pan gesture.
        headerContainer.NotifyParentOnMouseInput = True
        headerContainer.ShouldHandleMouseInput = False
        headerContainer.StretchHorizontally = False

        Dim leftMargin As New RadButtonElement()
        leftMargin.StretchHorizontally = False

        ' Back button
        backButton = New RadButtonElement()
        backButton.StretchHorizontally = False
        backButton.Margin = New Padding(40, 0, 10, 0)
        AddHandler backButton.Click, AddressOf backButton_Click
        backButton.Visibility = ElementVisibility.Hidden
        headerContainer.Children.Add(backButton)

        ' Header element
        headerLabel = New LightVisualElement()
        headerLabel.Text = "PribeTix"
        headerLabel.Font = New Font("Comic Sans MS", 20, GraphicsUnit.Point)
        headerLabel.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        headerLabel.ForeColor = Color.White
        headerLabel.TextAlignment = ContentAlignment.MiddleLeft
        headerLabel.MaxSize = New Size(630, 110)
        headerLabel.NotifyParentOnMouseInput = True
        headerLabel.ShouldHandleMouseInput = False
        headerLabel.StretchHorizontally = False
        headerContainer.Children.Add(headerLabel)

        radPanorama.PanoramaElement.Children.Add(headerContainer)
    End Sub

    ''' <summary>
    ''' Builds the custom title bar shown inside the panorama. Its background and Children(1) are
    ''' hidden, the three caption buttons get a 50 by 50 minimum size without fills, resizing is
    ''' turned off, and the buttons are routed to this form's handlers.
    ''' </summary>
    Private Sub PrepareTitleBar()
        titleBar = New RadTitleBarElement()
        titleBar.FillPrimitive.Visibility = ElementVisibility.Hidden
        titleBar.MaxSize = New Size(0, 30)
        titleBar.Children(1).Visibility = ElementVisibility.Hidden
        titleBar.CloseButton.Parent.PositionOffset = New System.Drawing.SizeF(0.0F, -10.0F)
        titleBar.CloseButton.MinSize = New Size(50, 50)
        titleBar.CloseButton.ButtonFillElement.Visibility = ElementVisibility.Collapsed
        titleBar.MinimizeButton.MinSize = New Size(50, 50)
        titleBar.MinimizeButton.ButtonFillElement.Visibility = ElementVisibility.Collapsed
        titleBar.MaximizeButton.MinSize = New Size(50, 50)
        titleBar.MaximizeButton.ButtonFillElement.Visibility = ElementVisibility.Collapsed


        ' Setting IsFormActiveProperty to True on each caption button styles it as on an active
        ' form.
        titleBar.CloseButton.SetValue(RadFormElement.IsFormActiveProperty, True)
        titleBar.MinimizeButton.SetValue(RadFormElement.IsFormActiveProperty, True)
        titleBar.MaximizeButton.SetValue(RadFormElement.IsFormActiveProperty, True)

        titleBar.AllowResize = False

        AddHandler titleBar.Close, AddressOf titleBar_Close
        AddHandler titleBar.Minimize, AddressOf titleBar_Minimize
        AddHandler titleBar.MaximizeRestore, AddressOf titleBar_MaximizeRestore


        ' The pan gesture is hooked here because dragging the form depends on titleBar's bounds,
        ' which radPanorama_PanGesture checks.
        AddHandler radPanorama.PanoramaElement.PanGesture, AddressOf radPanorama_PanGesture
        radPanorama.PanoramaElement.Children.Add(titleBar)
    End Sub

#End Region

    ''' <summary>
    ''' Once the form is shown, the background is sized for the real panorama width. Any example
    ''' controls are laid out and then taken off the form before the base OnShown runs.
    ''' </summary>
    Protected Overrides Sub OnShown(ByVal e As EventArgs)
        radPanorama_SizeChanged(Me, EventArgs.Empty)

        If exampleControls IsNot Nothing Then
            For Each item As KeyValuePair(Of String, UserControl) In exampleControls
                item.Value.PerformLayout()
                Me.Controls.Remove(item.Value)
            Next
        End If

        MyBase.OnShown(e)
    End Sub

#End Region

#Region "Public Methods"
    ''' <summary>
    ''' Resets the segment and LCD displays, shows the segment panel, clears the DMX buffer and
    ''' looks for the FTDI device among the COM ports Windows reports. It runs at start-up and again
    ''' from F5 while no port is open.
    ''' </summary>
    Public Sub PresetApplication()

        'PRESET DISPLAY
        '=====================================================================================
        Call DISP_AggiornaDimensioneDisplay()

        Call DISP_ResetDisplaySEG()
        Call DISP_ResetDisplayLCD()
        panel_Display_SEG.Visible = True
        panel_Display_LCD.Visible = False
        '=====================================================================================

        Array.Clear(DMX_Buffer, 0, DMX_Buffer.Length)

        '=====================================
        'INIZIALIZZAZIONE DEL DRIVER FTDI 2232
        '=====================================
        SERIAL_Port_Open = False

        ' WMI returns every Plug and Play entity whose name contains "(COM" followed by a digit,
        ' so only devices that expose a COM port are checked.
        Dim searcher = New ManagementObjectSearcher("root\cimv2", "SELECT * FROM Win32_PnPEntity WHERE Name LIKE '%(COM[0-9]%'")
        Dim ports As ManagementObjectCollection = searcher.Get()
        ' An error in the loop, such as a port that is in use or denied when it is opened, ends the
        ' search at FineRicerca: the port is not marked open, and the retry message below is shown.
        On Error GoTo FineRicerca

        For Each port As ManagementObject In ports
            ' Only a device whose DeviceID carries this vendor and product ID is opened. If
            ' several match, each is opened in turn and the last one stays open.
            If port("DeviceID").ToString.Contains("FTDIBUS\VID_0403+PID_6015") Then
                ' If commPORT is Nothing, a matching device is passed over and the
                ' connection-failed message follows.
                If Not commPORT Is Nothing Then
                    ' A port still open from an earlier run is emptied and released before its
                    ' settings change. The On Error Resume Next on this line stays in force for
                    ' the rest of the method and replaces the jump to FineRicerca.
                    If commPORT.IsOpen = True Then commPORT.DiscardInBuffer() : commPORT.DiscardOutBuffer() : On Error Resume Next : commPORT.Dispose() : commPORT.Close()

                    ' The port name is the entity name after its first 17 characters, with ')'
                    ' trimmed. For "USB Serial Port (COM3)" this gives "COM3".
                    commPORT.PortName = port("Name").ToString.Substring(17).Trim(")")
                    commPORT.ReadBufferSize = 1024
                    commPORT.WriteBufferSize = 1024
                    ' 250000 baud, 8 data bits, no parity and 2 stop bits is the DMX512 line
                    ' format.
                    commPORT.BaudRate = 250000
                    commPORT.DataBits = 8
                    commPORT.StopBits = IO.Ports.StopBits.Two
                    commPORT.Parity = IO.Ports.Parity.None
                    commPORT.Handshake = IO.Ports.Handshake.None
                    commPORT.Open()

                    ' Both buffers are emptied right after opening, so no stale bytes are read or
                    ' sent.
                    commPORT.DiscardInBuffer()
                    commPORT.DiscardOutBuffer()

                    ' F5 in vbLauncher_KeyDown reruns the whole search only while this flag is
                    ' False.
                    SERIAL_Port_Open = True
                End If

            End If
        Next
FineRicerca:
        ' The WMI collection and the searcher are disposed on both the normal path and the error
        ' path, because the handler also lands here.
        ports.Dispose()
        searcher.Dispose()

        If SERIAL_Port_Open = False Then
            ShowMessage("Connessione fallita", "Non è stato possibile connettersi con il dispositivo TALTEVEX. Premere F5 per riprovare.")
        End If
        '=====================================

    End Sub


    ''' <summary>
    ''' F5 reruns the device search when no port is open. With the "Fixture Remote" page current,
    ''' keypad plus and minus step the display panels between three sizes. Q, W, E and R update bits
    ''' of AFR_Fix_TASTI.
    ''' </summary>
    Private Sub vbLauncher_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.F5 Then

            If Not SERIAL_Port_Open Then

                Call PresetApplication()

                timer50MS.Interval = 50
                timer50MS.Enabled = True

            End If

        End If

        'SE SELEZIONO IL FIXTURE REMOTE E PREMO IL TASTO PIU'
        If e.KeyCode = Keys.Add Then
            If currentExample = "Fixture Remote" Then
                ' Already at the largest size, so this jumps to the end and leaves the panels
                ' unchanged.
                If panel_Display_LCD.Width = 516 Then GoTo FineTasto

                ' The LCD panel is hidden while it is resized and recentred, and shown again at
                ' the end.
                panel_Display_LCD.Visible = False

                ' Each size is 128·PixelDimension+4 wide by 64·PixelDimension+4 high: 260×132 for
                ' 2, 388×196 for 3 and 516×260 for 4. The segment coordinate set passed is 2, 1
                ' and 0 for those sizes. Plus moves one step up.
                Select Case panel_Display_LCD.Width
                    Case 260
                        panel_Display_LCD.Width = 388
                        panel_Display_LCD.Height = 196
                        panel_Display_SEG.Width = 388
                        panel_Display_SEG.Height = 196
                        PixelDimension = 3
                        DISP_CaricaCoordinateSegmentiDisplay(1)

                    Case 388
                        panel_Display_LCD.Width = 516
                        panel_Display_LCD.Height = 260
                        panel_Display_SEG.Width = 516
                        panel_Display_SEG.Height = 260
                        PixelDimension = 4
                        DISP_CaricaCoordinateSegmentiDisplay(0)

                End Select

                ' Bit 0 of ctrlDISPLAY is True only while the LCD panel's Top changes, and it is
                ' cleared before Left is set.
                ctrlDISPLAY.Set(0, True)
                ' Centres the panel inside panelRemoter, with the '/' result rounded to an
                ' Integer. With panelRemoter 400 high and the panel 196 high, (400-1-196)/2 =
                ' 101.5 becomes 102.
                panel_Display_LCD.Top = (panelRemoter.Height - 1 - panel_Display_LCD.Height) / 2
                ctrlDISPLAY.Set(0, False)
                panel_Display_LCD.Left = (panelRemoter.Width - 1 - panel_Display_LCD.Width) / 2

                panel_Display_SEG.Top = (panelRemoter.Height - 1 - panel_Display_SEG.Height) / 2
                panel_Display_SEG.Left = (panelRemoter.Width - 1 - panel_Display_SEG.Width) / 2

                panel_Display_LCD.Visible = True
            End If
        End If

        'SE SELEZIONO IL FIXTURE REMOTE E PREMO IL TASTO SOTTRAI
        If e.KeyCode = Keys.Subtract Then
            If currentExample = "Fixture Remote" Then
                ' Already at the smallest size, so this jumps to the end.
                If panel_Display_LCD.Width = 260 Then GoTo FineTasto

                panel_Display_LCD.Visible = False

                ' Minus moves one step down: 388 becomes 260 with PixelDimension 2, and 516
                ' becomes 388 with PixelDimension 3.
                Select Case panel_Display_LCD.Width
                    Case 388
                        panel_Display_LCD.Width = 260
                        panel_Display_LCD.Height = 132
                        panel_Display_SEG.Width = 260
                        panel_Display_SEG.Height = 132
                        PixelDimension = 2
                        DISP_CaricaCoordinateSegmentiDisplay(2)

                    Case 516
                        panel_Display_LCD.Width = 388
                        panel_Display_LCD.Height = 196
                        panel_Display_SEG.Width = 388
                        panel_Display_SEG.Height = 196
                        PixelDimension = 3
                        DISP_CaricaCoordinateSegmentiDisplay(1)

                End Select

                ctrlDISPLAY.Set(0, True)
                panel_Display_LCD.Top = (panelRemoter.Height - 1 - panel_Display_LCD.Height) / 2
                ctrlDISPLAY.Set(0, False)
                panel_Display_LCD.Left = (panelRemoter.Width - 1 - panel_Display_LCD.Width) / 2

                panel_Display_SEG.Top = (panelRemoter.Height - 1 - panel_Display_SEG.Height) / 2
                panel_Display_SEG.Left = (panelRemoter.Width - 1 - panel_Display_SEG.Width) / 2

                ' Unlike the plus branch, shrinking also sets bit 1 of ctrlDISPLAY, and this
                ' handler does not clear it.
                ctrlDISPLAY.Set(1, True)
                panel_Display_LCD.Visible = True
            End If
        End If

        ' Each of these four keys drives its own bit of AFR_Fix_TASTI through BitSet (Q bit 3, W
        ' bit 2, E bit 0, R bit 1). vbLauncher_KeyUp calls BitClear on the same bit.
        If e.KeyCode = Keys.Q Then AFR_Fix_TASTI = BitSet(AFR_Fix_TASTI, 3)
        If e.KeyCode = Keys.W Then AFR_Fix_TASTI = BitSet(AFR_Fix_TASTI, 2)
        If e.KeyCode = Keys.E Then AFR_Fix_TASTI = BitSet(AFR_Fix_TASTI, 0)
        If e.KeyCode = Keys.R Then AFR_Fix_TASTI = BitSet(AFR_Fix_TASTI, 1)

' Target of both size-limit jumps; nothing runs after it.
FineTasto:
    End Sub

    ''' <summary>
    ''' Mirrors the key-down mapping, so each bit goes through BitClear when its key is released.
    ''' </summary>
    Private Sub vbLauncher_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp

        If e.KeyCode = Keys.Q Then AFR_Fix_TASTI = BitClear(AFR_Fix_TASTI, 3)
        If e.KeyCode = Keys.W Then AFR_Fix_TASTI = BitClear(AFR_Fix_TASTI, 2)
        If e.KeyCode = Keys.E Then AFR_Fix_TASTI = BitClear(AFR_Fix_TASTI, 0)
        If e.KeyCode = Keys.R Then AFR_Fix_TASTI = BitClear(AFR_Fix_TASTI, 1)

    End Sub

    ''' <summary>
    ''' Shows radAlert with the given caption and text. PresetApplication uses it for the
    ''' failed-connection message.
    ''' </summary>
    Public Sub ShowMessage(ByVal Caption As String, ByVal Text As String)
        radAlert.CaptionText = Caption
        radAlert.ContentText = Text
        radAlert.Show()
    End Sub

#End Region


#End Region

#Region " Navigation animation "

    ''' <summary>
    ''' Lets the custom title bar drag the form. A pan that begins inside titleBar moves the window
    ''' by each offset until the pan ends. Any other pan is left unhandled so the panorama processes
    ''' it.
    ''' </summary>
    Private Sub radPanorama_PanGesture(ByVal sender As Object, ByVal e As PanGestureEventArgs)
        If e.IsBegin Then
            If titleBar.ControlBoundingRectangle.Contains(e.Location) Then
                isFormMoving = True
            End If
        End If

        If isFormMoving Then
            Me.Location = New Point(Me.Location.X + e.Offset.Width, Me.Location.Y + e.Offset.Height)
        Else
            e.Handled = False
        End If

        If e.IsEnd Then
            isFormMoving = False
        End If
    End Sub

    Private Sub radPanorama_SizeChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The tiled background is made wider than the panorama by a quarter of the gap between the
        ' scroll maximum and the panorama width, with a minimum of 1 pixel. With width 642 and
        ' maximum 1842 it becomes 642+300 = 942 pixels wide and 768 high.
        Dim imageWidth As Integer = radPanorama.Width + Math.Max(CInt((radPanorama.PanoramaElement.ScrollBar.Maximum - radPanorama.Width) / 4), 1)
        radPanorama.PanelImageSize = New Size(imageWidth, 768)
        radPanorama.PanoramaElement.UpdateViewOnScroll()
    End Sub

    Private Sub titleBar_MaximizeRestore(ByVal sender As Object, ByVal args As EventArgs)
    End Sub

    Private Sub titleBar_Minimize(ByVal sender As Object, ByVal args As EventArgs)
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Starts shutdown. timer50MS is stopped before the port is released, the database connection
    ''' is closed, and the closing phase fades the form from 0.95, with its first tick after 250 ms,
    ''' until timerSERVICE exits the application.
    ''' </summary>
    Private Sub titleBar_Close(ByVal sender As Object, ByVal args As EventArgs)
        timer50MS.Enabled = False

        If Not commPORT Is Nothing Then
            ' The On Error Resume Next here stays active for the rest of this handler, so a later
            ' failure does not stop the remaining shutdown steps.
            If commPORT.IsOpen = True Then commPORT.DiscardInBuffer() : commPORT.DiscardOutBuffer() : On Error Resume Next : commPORT.Dispose() : commPORT.Close()
        End If

        Call ACCESS_ChiudiConnessione()

        ctrlSYSTEM.Set(0, False)
        ctrlSYSTEM.Set(1, True)
        My_Opacity = 0.95D
        timerFADE.Interval = 250
        timerFADE.Enabled = True
    End Sub

    Private Sub backButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        UnloadExample()
    End Sub


#End Region

#Region "Private Fields"

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)


        ' the following code will fix minimize, close and maximize when form's FormBorderStyle is set to None


        If m.Msg = WM_SIZE Then

            ' The window state is copied to the three buttons so they follow minimize and maximize.
            titleBar.CloseButton.SetValue(RadFormElement.FormWindowStateProperty, Me.WindowState)
            titleBar.MinimizeButton.SetValue(RadFormElement.FormWindowStateProperty, Me.WindowState)
            titleBar.MaximizeButton.SetValue(RadFormElement.FormWindowStateProperty, Me.WindowState)

        End If
        ' The base window procedure always runs, so WM_SIZE still gets its normal handling after
        ' the buttons are updated.
        MyBase.WndProc(m)

    End Sub


#End Region

#Region "Private Methods"
    ''' <summary>
    ''' Always returns Nothing. As a result, OnExampleOpened and UpdateExampleControlPosition change
    ''' nothing, and UnloadExample passes Nothing to Controls.Remove.
    ''' </summary>
    Private Function GetCurrentExampleControl() As UserControl
        Return Nothing
    End Function

    Private Sub OnExampleOpened(ByVal sender As Object, ByVal e As AnimationStatusEventArgs)

        Dim control As UserControl = GetCurrentExampleControl()


        If control IsNot Nothing Then
            Me.Controls.Add(control)
            control.BringToFront()
            UpdateExampleControlPosition()
        End If

    End Sub

    ''' <summary>
    ''' Runs when the slide-out animation ends. It first detaches itself from the setting so it runs
    ''' once per animation, then collapses the page and clears currentExample, which also ends the
    ''' "Fixture Remote" key handling.
    ''' </summary>
    Private Sub OnExampleClosed(ByVal sender As Object, ByVal e As AnimationStatusEventArgs)
        RemoveHandler CType(sender, AnimatedPropertySetting).AnimationFinished, AddressOf OnExampleClosed
        examplePage.Visibility = ElementVisibility.Collapsed
        currentExample = String.Empty
    End Sub

    Private Sub UpdateExampleControlPosition()
        Dim control As UserControl = GetCurrentExampleControl()
        If control IsNot Nothing Then

            ' Places the control 120 pixels from the left and 60 below the page top, 180 narrower
            ' than the form and ending 120 short of its bottom. At 642×516 with the page at Y 0,
            ' this gives a 462×396 control at (120, 60).
            control.Bounds = New Rectangle(New Point(120, examplePage.ControlBoundingRectangle.Y + 60), New Size(Me.Width - 180, Me.Height - examplePage.ControlBoundingRectangle.Y - 120))

        End If

    End Sub
#End Region

#Region "Manual handling of the initial layout on screens with custom DPI settings"

    ''' <summary>
    ''' The form's behavior object is supplied here as a MyFormBehavior built with this form and
    ''' True.
    ''' </summary>
    Protected Overrides Function InitializeFormBehavior() As FormControlBehavior
        Return New MyFormBehavior(Me, True)
    End Function

#End Region

#Region "Private methods"

    ''' <summary>
    ''' Returns to the start view. It hides the back button, restores the title, slides examplePage
    ''' out to the left, hides the five feature panels and shows the version label.
    ''' </summary>
    Private Sub UnloadExample()
        Me.Controls.Remove(GetCurrentExampleControl())
        backButton.Visibility = ElementVisibility.Hidden
        headerLabel.Text = "PribeTix"

        examplePage.PositionOffset = New SizeF(-radPanorama.Width, 0)
        examplePage.Visibility = ElementVisibility.Visible

        ' The offset animates from zero to minus the panorama width in Fix(8000 / form width)
        ' frames, 10 ms apart. At a form width of 642 that is 12 frames, about 120 ms, after which
        ' OnExampleClosed collapses the page.
        Dim settings As New AnimatedPropertySetting(RadElement.PositionOffsetProperty, SizeF.Empty, New SizeF(-radPanorama.Width, 0), Fix(8000 / Me.Width), 10)
        AddHandler settings.AnimationFinished, AddressOf OnExampleClosed
        settings.ApplyValue(examplePage)

        '===================================================================
        panelDMX.Visible = False
        panelFIX.Visible = False
        panelMAP.Visible = False
        panelLINK_DMX.Visible = False
        panelLINK_DEL.Visible = False
        lblVersione.Visible = True
        '===================================================================
    End Sub


#End Region

End Class
