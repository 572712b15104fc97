' Runs the fixture link on the launcher form's serial port and looks up fixture and link details
' in an Access database. A 50 ms timer that re-arms itself does one unit of serial work per tick.
' In the DMX example it sends a 513-byte frame. In the fixture remote example it either probes one
' fixture ID with an AFS packet while a scan runs, or exchanges an AFR packet with the current
' fixture and redraws the 7-segment or LCD panel. Both packet routines share the TX/RX buffers and
' the SERIAL_Low_CHECK/SERIAL_High_CHECK fields that the checksum routine writes. Every database
' query replaces the shared ACCESS_DataSet, and callers read its first row straight after the
' call.
Imports System.IO
Imports System.IO.Ports
Imports System.Data.OleDb
Imports System.Threading

Partial Public Class vbLauncher
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Builds a tooltip for a fixture map label, which is attached by AddHandler rather than
    ''' Handles. The label's text is the fixture ID, and REMOTE_Fixture_BUFFER holds the product
    ''' code found at that ID, with 0 meaning nothing is recorded.
    ''' </summary>
    Private Sub labelFIX_MAP_MouseEnter(sender As Object, e As EventArgs)
        Dim tmp_label As Label = TryCast(sender, Label)
        ' Val turns the label text into a number, and the buffer is indexed from zero. Label "12"
        ' gives ID 12 and reads slot 11.
        Dim tmp_labelID As Byte = Val(tmp_label.Text)
        If (REMOTE_Fixture_BUFFER(tmp_labelID - 1) <> 0) Then
            ' A tooltip is shown only when the product code has a row in Fixtures; the lookup
            ' leaves that row as Rows(0) of ACCESS_DataSet for the lines below.
            If (ACCESS_CaricaDatiFixture(REMOTE_Fixture_BUFFER(tmp_labelID - 1))) Then

                toolTip_FIX.BackColor = Color.FromArgb(232, 241, 252)
                toolTip_FIX.ForeColor = Color.FromArgb(21, 66, 139)
                toolTip_FIX.ToolTipTitle = "Fixture Information"


                Dim text As String = "Fixture ID: " & tmp_label.Text & vbCrLf
                text = text & "Product Code: " & REMOTE_Fixture_BUFFER(tmp_labelID - 1).ToString & vbCrLf
                ' This reads the row loaded just above, so no other ACCESS_ call may run between
                ' the lookup and this line.
                text = text & "Fixture Name: " & ACCESS_DataSet.Tables("Tabella").Rows(0).Item("Nome").ToString & vbCrLf
                toolTip_FIX.SetToolTip(tmp_label, text)

            End If
        End If
    End Sub

    Private Sub labelFIX_MAP_MouseLeave(sender As Object, e As EventArgs)
        ' RemoveAll drops the text for every control on toolTip_FIX, so the next MouseEnter
        ' rebuilds it from the database.
        toolTip_FIX.RemoveAll()
    End Sub

    Private Sub pictLink_1_Click(sender As System.Object, e As System.EventArgs) Handles pictLink_1.Click
        ' The picture's Tag holds the target, which is passed to the shell as-is; a Tag of Nothing
        ' throws here.
        Process.Start(pictLink_1.Tag.ToString)

    End Sub

    Private Sub pictLink_2_Click(sender As System.Object, e As System.EventArgs) Handles pictLink_2.Click
        Process.Start(pictLink_2.Tag.ToString)
    End Sub

    Private Sub pictLink_3_Click(sender As System.Object, e As System.EventArgs) Handles pictLink_3.Click
        Process.Start(pictLink_3.Tag.ToString)
    End Sub

    Private Sub InizializzaPannelloSERVICE()
        ' Rebuilds the service panel as a single column from scratch on each call, so old link
        ' labels never pile up.
        layoutLINKS.Controls.Clear()
        layoutLINKS.ColumnCount = 1
        layoutLINKS.RowCount = 0

        If (ACCESS_CaricaDatiLinks()) Then
            Dim tmp_RowCount As Integer = ACCESS_DataSet.Tables("Tabella").Rows.Count
            ' At most the first three rows of the Links table are shown; with five rows, only rows
            ' 0 to 2 become labels.
            If (tmp_RowCount > 3) Then
                tmp_RowCount = 3
            End If
            For index = 0 To tmp_RowCount - 1
                ' Column 1 is the shown text and column 2 the link type, read by position rather
                ' than by field name.
                Dim tmp_Testo As String = ACCESS_DataSet.Tables("Tabella").Rows(index).Item(1).ToString
                Dim tmp_Tipo As String = ACCESS_DataSet.Tables("Tabella").Rows(index).Item(2).ToString

                ' Rows with empty text make no label and are skipped without filling a slot.
                If (tmp_Testo = "") Then

                Else
                    Dim tmp_LinkLabel As New LinkLabel
                    ' The type goes into Tag so that labelLink_Click can choose the action from
                    ' the label alone.
                    tmp_LinkLabel.Tag = tmp_Tipo
                    If (tmp_Tipo = "SKYPE") Then
                        tmp_LinkLabel.Text = "SKYPE Call: " & tmp_Testo
                        ' If several rows are SKYPE, the last one processed sets SkypeCall.
                        SkypeCall = tmp_Testo
                    Else
                        tmp_LinkLabel.Text = tmp_Testo
                    End If

                    tmp_LinkLabel.Dock = DockStyle.Fill
                    tmp_LinkLabel.TextAlign = ContentAlignment.MiddleCenter
                    tmp_LinkLabel.Font = New Font("Comic Sans MS", 10, FontStyle.Bold, GraphicsUnit.Point)

                    tmp_LinkLabel.LinkColor = Color.White

                    layoutLINKS.Controls.Add(tmp_LinkLabel)
                    ' Every label shares one click handler, which tells them apart by Tag.
                    AddHandler tmp_LinkLabel.Click, AddressOf labelLink_Click

                End If
            Next

        End If
    End Sub

    Private Sub labelLink_Click(sender As Object, e As EventArgs)
        Try

            Dim tmp_label As LinkLabel = TryCast(sender, LinkLabel)
            ' WEB labels open their text as a URL, and ADDRESS labels prefix mailto: so the shell
            ' opens a mail client; any exception from Process.Start is swallowed by the Catch
            ' below.
            If (tmp_label.Tag.ToString = "WEB") Then
                Process.Start(tmp_label.Text)
            ElseIf (tmp_label.Tag.ToString = "ADDRESS") Then
                Process.Start("mailto:" & tmp_label.Text)
            ElseIf (tmp_label.Tag.ToString = "SKYPE") Then

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub timer50MS_Tick(sender As System.Object, e As System.EventArgs) Handles timer50MS.Tick
        ' The timer is stopped while the tick works, so a slow serial exchange (up to about 30 ms
        ' of sleeps) cannot overlap the next tick.
        timer50MS.Enabled = False

        Dim tmp_watch As New Stopwatch
        tmp_watch.Reset()
        tmp_watch.Start()

        ' With no port or a closed port, the tick exits before the re-arm code at the end, so the
        ' timer stays disabled and polling stops until it is enabled again.
        If (commPORT Is Nothing) Then
            SERIAL_Port_Open = False
            Exit Sub
        End If

        If (Not commPORT.IsOpen) Then
            SERIAL_Port_Open = False
            Exit Sub
        End If

        If (currentExample = "1-512 DMX Channels") Then
            SERIALE_Invia_DMX()
        End If

        If (currentExample = "Fixture Remote") Then

            ' ctrlCOMM bit 1 marks a scan in progress; during a scan each tick probes one ID, and
            ' otherwise it talks to the current fixture.
            If (ctrlCOMM.Get(1)) Then
                SERIALE_Gest_SCAN()
            Else
                SERIALE_Gest_REMOTE()
            End If

            GESTIONE_DisplayCHAR()
            GESTIONE_DisplayLCD()

        End If

        ' The next interval is shortened by the time this tick took, to keep about a 50 ms period.
        ' A 12 ms tick gives 38 ms; a tick of 50 ms or more leaves 50.
        Dim elapsedTime As Integer = CInt(tmp_watch.ElapsedMilliseconds)
        timer50MS.Interval = 50
        If (elapsedTime < 50) Then
            timer50MS.Interval = 50 - elapsedTime
        End If
        If (ctrlCOMM.Get(1)) Then
            ' During a scan the period drops to 1 ms, so the 250 probes run back to back, each
            ' taking at least the 20 ms reply wait.
            timer50MS.Interval = 1
        End If
        timer50MS.Enabled = True

    End Sub

    Public Sub SERIALE_Invia_DMX()
        If commPORT.BytesToRead > 0 Then commPORT.ReadExisting()
        ' Index 0 is set to 0 as the start byte, and indices 1 to 512 copy DMX_Buffer, so
        ' DMX_Buffer(0) goes out as byte 1.
        Array.Clear(SERIAL_DATA_Buffer_TX, 0, SERIAL_DATA_Buffer_TX.Length)
        SERIAL_DATA_Buffer_TX(0) = 0
        Array.Copy(DMX_Buffer, 0, SERIAL_DATA_Buffer_TX, 1, 512)
        '....infine SerialPort.Write(Buffer, 0, 513)   inviando il contenuto di Buffer
        '...............la Write(Buffer, 0, count) NON è sincrona!  
        commPORT.BreakState = True
        ' The break is held for about 1 ms before the frame; the same break-then-write sequence
        ' opens both fixture packets below.
        Thread.Sleep(1)
        commPORT.BreakState = False
        commPORT.Write(SERIAL_DATA_Buffer_TX, 0, 513)

    End Sub

    Public Sub SERIALE_Gest_SCAN()
        If (SERIALE_Gest_PACKET_AFS() = True) Then
            ' REMOTE_Fixture_SCAN keeps the first ID that answered during this scan and is not
            ' overwritten by later answers.
            If (REMOTE_Fixture_SCAN = 0) Then
                REMOTE_Fixture_SCAN = REMOTE_Fixture_ID
            End If
            Dim tmp_ProductID As UInt16 = ATS_L_Fix_PROD
            ' The product code is put together from two reply bytes, low byte first: low 0x34 with
            ' high 0x12 gives 0x1234 (4660).
            tmp_ProductID = tmp_ProductID Or ((CUShort(ATS_H_Fix_PROD) << 8) And &HFF00)

            ' The code is stored in the slot for this ID, which the map tooltip reads later.
            REMOTE_Fixture_BUFFER(REMOTE_Fixture_ID - 1) = tmp_ProductID

            Dim text As String = REMOTE_Fixture_ID.ToString

            ' The list entry is the bare ID unless the database has a non-empty name, which gives,
            ' for example, "7 - name".
            If (ACCESS_CaricaDatiFixture(tmp_ProductID)) Then
                If (ACCESS_DataSet.Tables("Tabella").Rows(0).Item("Nome").ToString <> "") Then
                    text = text & " - " & ACCESS_DataSet.Tables("Tabella").Rows(0).Item("Nome").ToString
                End If
            End If
            cmbFIX_List.Items.Add(text)
        End If

        ' The ID advances whether or not the probe got an answer, so every ID from the start value
        ' to 250 is probed once.
        REMOTE_Fixture_ID += 1

        ' Past 250 the scan ends: the scan flag is cleared, the buttons and list return, and the
        ' progress bar is hidden.
        If (REMOTE_Fixture_ID > 250) Then
            ctrlCOMM.Set(1, False)
            btnSCAN.Text = "START SCAN"
            layoutTasti.Visible = True
            pgbScansione.Dock = DockStyle.None
            pgbScansione.Value1 = 1
            pgbScansione.Visible = False
            If (REMOTE_Fixture_SCAN = 0) Then
                REMOTE_Fixture_SCAN = 1
            End If
            ' Remote mode continues with the first fixture found, or with ID 1 if none answered.
            REMOTE_Fixture_ID = REMOTE_Fixture_SCAN
            DISP_ResetDisplaySEG()
            DISP_ResetDisplayLCD()
            ctrlDISPLAY.Set(2, True) 'Strato RESET
            ctrlDISPLAY.Set(3, False) 'Strato RESET
            ctrlDISPLAY.Set(5, False) 'Strato FIX_ERROR

            cmbFIX_List.Enabled = True
            cmbFIX_List.SelectedIndex = -1

            InizializzaFixtureInfo()
        Else
            ' While scanning, the progress bar tracks the next ID to probe.
            pgbScansione.Value1 = REMOTE_Fixture_ID

        End If
    End Sub

    Public Sub SERIALE_Gest_REMOTE()
        ' Exchanges one AFR packet with the current fixture and updates the display and info panel
        ' from the reply.
        lblFIX_ID.Text = REMOTE_Fixture_ID.ToString

        If (SERIALE_Gest_PACKET_AFR() = False) Then
            ' Misses are counted between good replies. The third miss in a row resets the display,
            ' and lowering the counter back to 2 makes every later miss reset it again until a
            ' reply arrives.
            COMM_Timeout_Fix_MISS += 1

            If (COMM_Timeout_Fix_MISS > 2) Then

                ' PANEL LCD Visibile ?

                If (panel_Display_LCD.Visible = True) Then
                    ATR_LCD_Light = 0
                    DISP_ResetDisplayLCD()
                    GESTIONE_DisplayLCD()

                    panel_Display_LCD.Visible = False
                    panel_Display_SEG.Visible = True

                End If

                COMM_Timeout_Fix_MISS -= 1

                ctrlDISPLAY.Set(2, True)
                ctrlDISPLAY.Set(3, False)
                InizializzaFixtureInfo()
            End If
        Else
            ' A valid reply clears the miss count and the reset layers of ctrlDISPLAY.
            COMM_Timeout_Fix_MISS = 0
            ctrlDISPLAY.Set(2, False) 'Strato RESET
            ctrlDISPLAY.Set(3, False) 'Strato RESET

            ' Bit ATR_FLAG_display_type of the reply flags chooses the panel: clear means
            ' 7-segment and set means LCD.
            If (BitTest(ATR_FLAG, ATR_FLAG_Bit.ATR_FLAG_display_type) = False) Then                 ' FLAGS7: b0 -> SHOW7  0 = SHOW_7SEG, 1 = SHOW_LCD
                ' Riceviamo una FULL
                ' Carica il buffer display del segmento....
                If (ATR_7SEG_01 < TabellaDisplay.Length) Then
                    ' Each digit code indexes TabellaDisplay and the pattern is inverted with Xor
                    ' &HFF (0x3F becomes 0xC0). A code outside the table leaves the old digit in
                    ' place.
                    tmp_Show_Cifra(0) = TabellaDisplay(ATR_7SEG_01) Xor &HFF
                End If
                If (ATR_7SEG_02 < TabellaDisplay.Length) Then
                    tmp_Show_Cifra(1) = TabellaDisplay(ATR_7SEG_02) Xor &HFF
                End If
                If (ATR_7SEG_03 < TabellaDisplay.Length) Then
                    tmp_Show_Cifra(2) = TabellaDisplay(ATR_7SEG_03) Xor &HFF
                End If
                If (ATR_7SEG_04 < TabellaDisplay.Length) Then
                    tmp_Show_Cifra(3) = TabellaDisplay(ATR_7SEG_04) Xor &HFF
                End If
                ' PANEL 7 SEG Visibile ?
                If (panel_Display_SEG.Visible = False) Then

                    ' Devo passare a display 7 seg
                    If (ctrlCOMM.Get(3) = False) Then
                        ' ctrlCOMM bit 3 delays the switch back to 7-segment. The first 7-segment
                        ' reply while the LCD shows only sets the bit, and a second one clears it
                        ' and swaps the panels, so one stray reply does not flip the display.
                        ctrlCOMM.Set(3, True)
                    Else
                        ctrlCOMM.Set(3, False)
                        ATR_LCD_Light = 0
                        DISP_ResetDisplayLCD()
                        panel_Display_LCD.Visible = False
                        panel_Display_SEG.Visible = True

                    End If

                End If
            Else
                ' Riceviamo una FULL
                ' PANEL LCD Visibile ?

                If (panel_Display_LCD.Visible = False) Then

                    ' Devo passare a display LCD
                    If (ctrlCOMM.Get(3) = False) Then

                        ' Going to the LCD happens on the first LCD reply when bit 3 is clear.
                        ' Once the LCD is visible, bit 3 is cleared again.
                        ctrlCOMM.Set(3, True)
                        DISP_ResetDisplaySEG()
                        panel_Display_SEG.Visible = False
                        panel_Display_LCD.Visible = True

                    End If
                Else

                    ' Devo passare a display 7 SEG
                    ctrlCOMM.Set(3, False)
                End If

                ' Disegna il nuovo FRAME 
                If (BitTest(ATR_FLAG, ATR_FLAG_Bit.ATR_FLAG_display_refresh) = True) Then                  'FLAGS7: b1 -> LCD_FRAME 0 = OK,  1 = FRAME CORROTTO
                    ' A new frame is copied only when the refresh flag bit is set. The 1024 bytes
                    ' are the four 256-byte pages that the AFR reply fills one at a time.
                    ctrlDISPLAY.Set(1, True)
                    Array.Copy(ATR_LCD_Data, 0, tmp_PixelLCD, 0, 1024)
                End If
            End If

            ' IDENTIFICAZIONE DELLA SCHEDA
            If (ctrlCOMM.Get(4) = False) Then
                ' The identification block runs only while ctrlCOMM bit 4 is clear and sets it at
                ' once, so later replies skip the database lookup.
                ctrlCOMM.Set(4, True)

                Dim tmp_ProductID As UInt16 = ATR_L_Fix_PROD
                ' The product code is rebuilt low byte first, as in the scan: 0x12 high and 0x34
                ' low give 4660.
                tmp_ProductID = tmp_ProductID Or ((CUShort(ATR_H_Fix_PROD) << 8) And &HFF00)

                REMOTE_Fixture_BUFFER(REMOTE_Fixture_ID - 1) = tmp_ProductID

                If (ACCESS_CaricaDatiFixture(REMOTE_Fixture_BUFFER(REMOTE_Fixture_ID - 1)) = False) Then
                    ' With no database row, the info panel is reset and the rest of the labels are
                    ' left unfilled.
                    InizializzaFixtureInfo()
                    Exit Sub
                End If

                lblFIX_PID.Text = ACCESS_DataSet.Tables("Tabella").Rows(0).Item("Product_Code").ToString
                lblFIX_Name.Text = ACCESS_DataSet.Tables("Tabella").Rows(0).Item("Nome").ToString
                lblFIX_Brand.Text = ACCESS_DataSet.Tables("Tabella").Rows(0).Item("Produttore").ToString

                lblFIX_Channel.Text = ACCESS_DataSet.Tables("Tabella").Rows(0).Item("CanaliDMX").ToString

                Dim tmp_Version As String = "v."
                ' The version string uses the low nibble of the high byte, then the two nibbles of
                ' the low byte. High 0x01 and low 0x23 give "v.123".
                tmp_Version = tmp_Version & (ATR_H_Fix_VERS And &HF).ToString

                tmp_Version = tmp_Version & ((ATR_L_Fix_VERS And &HF0) >> 4).ToString

                tmp_Version = tmp_Version & (ATR_L_Fix_VERS And &HF).ToString

                lblFIX_Version.Text = tmp_Version

                listModality.Items.Clear()
                ' Mode flags are compared with the string "True", which is how a Yes/No field
                ' reads through ToString.
                If (ACCESS_DataSet.Tables("Tabella").Rows(0).Item("Modus_DMX").ToString = "True") Then
                    listModality.Items.Add("Mode DMX")
                End If

                If (ACCESS_DataSet.Tables("Tabella").Rows(0).Item("Modus_MASTER").ToString = "True") Then
                    listModality.Items.Add("Mode MASTER")
                End If

                If (ACCESS_DataSet.Tables("Tabella").Rows(0).Item("Modus_ARTNET").ToString = "True") Then
                    listModality.Items.Add("Mode ARTnet")
                End If

                btnLINK_Man.Enabled = False
                ' Link buttons are disabled by default and turned on only for a non-empty link,
                ' which is kept in Tag.
                If (ACCESS_DataSet.Tables("Tabella").Rows(0).Item("Link_Manuale").ToString <> "") Then
                    btnLINK_Man.Enabled = True
                    btnLINK_Man.Tag = ACCESS_DataSet.Tables("Tabella").Rows(0).Item("Link_Manuale").ToString

                End If

                btnLINK_Web.Enabled = False
                If (ACCESS_DataSet.Tables("Tabella").Rows(0).Item("Link_PaginaWEB").ToString <> "") Then
                    btnLINK_Web.Enabled = True
                    btnLINK_Web.Tag = ACCESS_DataSet.Tables("Tabella").Rows(0).Item("Link_PaginaWEB").ToString

                End If
            End If


        End If
    End Sub

    Public Function SERIALE_Gest_PACKET_AFS() As Boolean

        ' Sends an AFS probe to REMOTE_Fixture_ID and returns True only if a well-formed reply
        ' from that same ID arrives within the fixed wait; the product and version bytes are
        ' stored in ATS_ fields.
        Array.Clear(SERIAL_DATA_Buffer_TX, 0, SERIAL_DATA_Buffer_TX.Length)
        Array.Clear(SERIAL_DATA_Buffer_RX, 0, SERIAL_DATA_Buffer_RX.Length)

        AFS_L_Fix_ID = REMOTE_Fixture_ID
        AFS_H_Fix_ID = 0

        ' The header is start byte 33 and type 80, and the reply must come back as type 81. The
        ' length field is 10 while 12 bytes are written.
        SERIAL_DATA_Buffer_TX(AFS_OFFSET.AFS_START) = 33
        SERIAL_DATA_Buffer_TX(AFS_OFFSET.AFS_TYPE) = 80
        SERIAL_DATA_Buffer_TX(AFS_OFFSET.AFS_L_NBYTE) = 10
        SERIAL_DATA_Buffer_TX(AFS_OFFSET.AFS_H_NBYTE) = 0
        SERIAL_DATA_Buffer_TX(AFS_OFFSET.AFS_L_FIX_ID) = AFS_L_Fix_ID
        SERIAL_DATA_Buffer_TX(AFS_OFFSET.AFS_H_FIX_ID) = AFS_H_Fix_ID
        SERIAL_DATA_Buffer_TX(AFS_OFFSET.AFS_L_VERSION) = AFS_L_Version
        SERIAL_DATA_Buffer_TX(AFS_OFFSET.AFS_H_VERSION) = AFS_H_Version

        SERIAL_DATA_Buffer_TX(AFS_OFFSET.AFS_FIX_DELAY) = AFS_Fix_DELAY
        SERIAL_DATA_Buffer_TX(AFS_OFFSET.AFS_FLAG) = AFS_FLAG


        ' The checksum covers bytes 4 to 9, and its two result fields are read right after the
        ' call.
        SERIALE_Calcola_Checksum(SERIAL_DATA_Buffer_TX, 4, 6)
        SERIAL_DATA_Buffer_TX(AFS_OFFSET.AFS_L_CHECK) = SERIAL_Low_CHECK
        SERIAL_DATA_Buffer_TX(AFS_OFFSET.AFS_H_CHECK) = SERIAL_High_CHECK

        ' Any bytes already waiting, such as a late reply to the previous packet, are discarded so
        ' they cannot be taken for this reply.
        If commPORT.BytesToRead > 0 Then commPORT.ReadExisting()

        commPORT.BreakState = True
        System.Threading.Thread.Sleep(1)
        commPORT.BreakState = False
        commPORT.Write(SERIAL_DATA_Buffer_TX, 0, 12)
        ' There is a single read after a fixed 20 ms wait, and anything arriving later is dropped
        ' by the next call's ReadExisting.
        Thread.Sleep(20)

        Dim tmp_Received As Integer

        tmp_Received = commPORT.BytesToRead
        If (tmp_Received = 0) Then
            Return False
        Else
            ' The read is capped at the RX buffer size so Read cannot overrun it.
            If (tmp_Received > SERIAL_DATA_Buffer_RX.Length) Then
                tmp_Received = SERIAL_DATA_Buffer_RX.Length
            End If

            commPORT.Read(SERIAL_DATA_Buffer_RX, 0, tmp_Received)
            ' The reply must hold 0 at ATS_RESET and 33 at ATS_START. Any failed check returns
            ' False, and the caller treats that as no answer.
            If (SERIAL_DATA_Buffer_RX(ATS_OFFSET.ATS_RESET) <> 0) Then
                Return False
            End If

            If (SERIAL_DATA_Buffer_RX(ATS_OFFSET.ATS_START) <> 33) Then
                Return False
            End If

            If (SERIAL_DATA_Buffer_RX(ATS_OFFSET.ATS_TYPE) <> 81) Then
                Return False
            End If


            Dim tmp_Len As UInt16

            tmp_Len = SERIAL_DATA_Buffer_RX(ATS_OFFSET.ATS_L_NBYTE)
            tmp_Len = tmp_Len Or ((CUShort(SERIAL_DATA_Buffer_RX(ATS_OFFSET.ATS_H_NBYTE)) << 8) And &HFF00)

            ' The declared length must equal the bytes received minus 3; 20 bytes received needs a
            ' length field of 17.
            If (tmp_Len <> (tmp_Received - 3)) Then
                Return False
            End If

            ' CHECKSUM COMPUTATION
            SERIALE_Calcola_Checksum(SERIAL_DATA_Buffer_RX, 5, (tmp_Len - 4))

            If (SERIAL_DATA_Buffer_RX(ATS_OFFSET.ATS_L_CHECK) <> SERIAL_Low_CHECK) Then
                Return False
            End If

            If (SERIAL_DATA_Buffer_RX(ATS_OFFSET.ATS_H_CHECK) <> SERIAL_High_CHECK) Then
                Return False
            End If


            ' PARITA DEL FIXTURE ID OK ?
            If (SERIAL_DATA_Buffer_RX(ATS_OFFSET.ATS_H_FIX_ID) <> 0) Then
                Return False
            End If

            ' The reply must echo the probed ID, with a high byte of 0, so an answer from another
            ' fixture is rejected.
            If (SERIAL_DATA_Buffer_RX(ATS_OFFSET.ATS_L_FIX_ID) <> AFS_L_Fix_ID) Then
                Return False
            End If

            ' VERSIONE
            ATS_L_Fix_PROD = SERIAL_DATA_Buffer_RX(ATS_OFFSET.ATS_L_PRODUCT)
            ATS_H_Fix_PROD = SERIAL_DATA_Buffer_RX(ATS_OFFSET.ATS_H_PRODUCT)
            ATS_L_Fix_VERS = SERIAL_DATA_Buffer_RX(ATS_OFFSET.ATS_L_VERSION)
            ATS_H_Fix_VERS = SERIAL_DATA_Buffer_RX(ATS_OFFSET.ATS_H_VERSION)


        End If


        ' It returns True only after every check above has passed, because the zero-byte case
        ' returned False earlier.
        Return True
    End Function

    Public Function SERIALE_Gest_PACKET_AFR() As Boolean

        Array.Clear(SERIAL_DATA_Buffer_TX, 0, SERIAL_DATA_Buffer_TX.Length)
        Array.Clear(SERIAL_DATA_Buffer_RX, 0, SERIAL_DATA_Buffer_RX.Length)

        AFR_L_Fix_ID = REMOTE_Fixture_ID
        AFR_H_Fix_ID = 0

        SERIAL_DATA_Buffer_TX(AFR_OFFSET.AFR_START) = 33
        SERIAL_DATA_Buffer_TX(AFR_OFFSET.AFR_TYPE) = 82
        ' The length field is the exchange data length plus 14, split into low and high bytes,
        ' because And and >> bind after +. With 4 data bytes the field is 18.
        SERIAL_DATA_Buffer_TX(AFR_OFFSET.AFR_L_NBYTE) = AFR_EXG_Data_LEN + 14 And &HFF
        SERIAL_DATA_Buffer_TX(AFR_OFFSET.AFR_H_NBYTE) = (AFR_EXG_Data_LEN + 14 >> 8) And &HFF
        SERIAL_DATA_Buffer_TX(AFR_OFFSET.AFR_L_FIX_ID) = AFR_L_Fix_ID
        SERIAL_DATA_Buffer_TX(AFR_OFFSET.AFR_H_FIX_ID) = AFR_H_Fix_ID
        SERIAL_DATA_Buffer_TX(AFR_OFFSET.AFR_L_VERSION) = AFR_L_Version
        SERIAL_DATA_Buffer_TX(AFR_OFFSET.AFR_H_VERSION) = AFR_H_Version

        SERIAL_DATA_Buffer_TX(AFR_OFFSET.AFR_FIX_TASTI) = AFR_Fix_TASTI
        ' COMM_ShowFix_TRIGGER counts how many more packets carry the show_fix flag bit; each
        ' packet uses one, and at 0 the bit is cleared.
        If (COMM_ShowFix_TRIGGER > 0) Then
            COMM_ShowFix_TRIGGER -= 1
            AFR_FLAG = BitSet(AFR_FLAG, AFR_FLAG_Bit.AFR_FLAG_show_fix)
        Else
            AFR_FLAG = BitClear(AFR_FLAG, AFR_FLAG_Bit.AFR_FLAG_show_fix)
        End If
        SERIAL_DATA_Buffer_TX(AFR_OFFSET.AFR_FLAG) = AFR_FLAG

        SERIAL_DATA_Buffer_TX(AFR_OFFSET.AFR_EXG_DATA_OFF) = AFR_EXG_Data_OFF
        SERIAL_DATA_Buffer_TX(AFR_OFFSET.AFR_EXG_DATA_LEN) = AFR_EXG_Data_LEN
        SERIAL_DATA_Buffer_TX(AFR_OFFSET.AFR_EXG_DATA_TYP) = AFR_EXG_Data_TYP
        ' The exchange payload is copied to the offset given by AFR_EXG_Data_OFF, which is also
        ' sent in the header.
        Array.Copy(AFR_EXG_Data_BUF, 0, SERIAL_DATA_Buffer_TX, AFR_EXG_Data_OFF, AFR_EXG_Data_LEN)

        ' The checksum covers bytes 4 to LEN+13, and the two check bytes follow at LEN+14 and
        ' LEN+15. With 4 data bytes that is bytes 4 to 17 and checks at 18 and 19, for 20 bytes
        ' written.
        SERIALE_Calcola_Checksum(SERIAL_DATA_Buffer_TX, 4, AFR_EXG_Data_LEN + 10)
        SERIAL_DATA_Buffer_TX(AFR_EXG_Data_LEN + 14) = SERIAL_Low_CHECK
        SERIAL_DATA_Buffer_TX(AFR_EXG_Data_LEN + 15) = SERIAL_High_CHECK


        If commPORT.BytesToRead > 0 Then commPORT.ReadExisting()

        commPORT.BreakState = True
        System.Threading.Thread.Sleep(1)
        commPORT.BreakState = False
        commPORT.Write(SERIAL_DATA_Buffer_TX, 0, (AFR_EXG_Data_LEN + 16))
        ' The reply wait is 30 ms, longer than the scan probe's, and the reply is read once after
        ' it, as in the AFS routine.
        Thread.Sleep(30)

        Dim tmp_Received As Integer

        tmp_Received = commPORT.BytesToRead
        If (tmp_Received = 0) Then
            Return False
        Else
            If (tmp_Received > SERIAL_DATA_Buffer_RX.Length) Then
                tmp_Received = SERIAL_DATA_Buffer_RX.Length
            End If

            commPORT.Read(SERIAL_DATA_Buffer_RX, 0, tmp_Received)
            If (SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_RESET) <> 0) Then
                Return False
            End If

            If (SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_START) <> 33) Then
                Return False
            End If

            ' The reply type must be 83 to answer this type-82 request.
            If (SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_TYPE) <> 83) Then
                Return False
            End If


            Dim tmp_Len As UInt16

            tmp_Len = SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_L_NBYTE)
            tmp_Len = tmp_Len Or ((CUShort(SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_H_NBYTE)) << 8) And &HFF00)

            ' The same length rule as the probe applies: 20 bytes received means a length field of
            ' 17.
            If (tmp_Len <> (tmp_Received - 3)) Then
                Return False
            End If

            ' CHECKSUM COMPUTATION
            SERIALE_Calcola_Checksum(SERIAL_DATA_Buffer_RX, 5, (tmp_Len - 4))

            ' The check bytes sit right after the counted data. Length 17 sums bytes 5 to 17 and
            ' compares with bytes 18 and 19.
            If (SERIAL_DATA_Buffer_RX(tmp_Len + 1) <> SERIAL_Low_CHECK) Then
                Return False
            End If

            If (SERIAL_DATA_Buffer_RX(tmp_Len + 2) <> SERIAL_High_CHECK) Then
                Return False
            End If


            ' PARITA DEL FIXTURE ID OK ?
            If (SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_H_FIX_ID) <> 0) Then
                Return False
            End If

            If (SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_L_FIX_ID) <> AFR_L_Fix_ID) Then
                Return False
            End If

            ' VERSIONE
            ATR_L_Fix_PROD = SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_L_PRODUCT)
            ATR_H_Fix_PROD = SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_H_PRODUCT)
            ATR_L_Fix_VERS = SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_L_VERSION)
            ATR_H_Fix_VERS = SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_H_VERSION)

            ATR_L_Fix_ID = SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_L_FIX_ID)
            ATR_H_Fix_ID = SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_H_FIX_ID)

            ATR_L_Fix_DMX = SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_L_DMX)
            ATR_H_Fix_DMX = SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_H_DMX)

            ATR_FLAG = SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_FLAG)

            ' The exchange block has a variable length, so the 7-segment, backlight and LCD fields
            ' after it are located from ATR_EXG_Data_LEN and not from fixed offsets.
            ATR_EXG_Data_LEN = SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_EXG_DATA_LEN)
            ATR_EXG_Data_TYP = SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_EXG_DATA_TYP)
            ATR_EXG_Data_FLG = SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_EXG_DATA_FLG)

            Array.Copy(SERIAL_DATA_Buffer_RX, ATR_OFFSET.ATR_EXG_DATA_BUF, ATR_EXG_Data_BUF, 0, ATR_EXG_Data_LEN)

            ' The digits arrive in the order 4, 3, 2, 1.
            ATR_7SEG_04 = SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_EXG_DATA_BUF + ATR_EXG_Data_LEN)
            ATR_7SEG_03 = SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_EXG_DATA_BUF + ATR_EXG_Data_LEN + 1)
            ATR_7SEG_02 = SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_EXG_DATA_BUF + ATR_EXG_Data_LEN + 2)
            ATR_7SEG_01 = SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_EXG_DATA_BUF + ATR_EXG_Data_LEN + 3)

            ATR_LCD_Light = SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_EXG_DATA_BUF + ATR_EXG_Data_LEN + 4)

            ATR_LCD_Index = SERIAL_DATA_Buffer_RX(ATR_OFFSET.ATR_EXG_DATA_BUF + ATR_EXG_Data_LEN + 5)
            ' The LCD page index chooses what to do. Index 0 clears the whole frame, indices 1 to
            ' 4 copy 256 bytes into page index-1 (index 3 fills bytes 512 to 767), and larger
            ' values change nothing.
            If (ATR_LCD_Index = 0) Then
                Array.Clear(ATR_LCD_Data, 0, ATR_LCD_Data.Length)
            ElseIf (ATR_LCD_Index < 5) Then
                Array.Copy(SERIAL_DATA_Buffer_RX, (ATR_OFFSET.ATR_EXG_DATA_BUF + ATR_EXG_Data_LEN + 6), ATR_LCD_Data, (ATR_LCD_Index - 1) * 256, 256)
            End If

        End If


        Return True
    End Function

    Private Sub SERIALE_Calcola_Checksum(ByVal Buffer() As Byte, ByVal startByte As Byte, ByVal numByte As Integer)
        Dim tmp_Checksum As Integer = 0
        Dim index As Integer
        ' The checksum is a plain byte sum kept in an Integer, and only its low 16 bits are kept.
        ' Bytes summing to 300 (0x012C) give a low byte of 44 and a high byte of 1.
        For index = 0 To numByte - 1
            tmp_Checksum += Buffer(startByte + index)
        Next
        SERIAL_Low_CHECK = tmp_Checksum And &HFF
        SERIAL_High_CHECK = (tmp_Checksum >> 8) And &HFF
    End Sub

    Public Function BitSet(ByVal value As Integer, ByVal bit As Integer) As Integer
        ' BitSet(0, 2) returns 4.
        Return (value Or (1 << bit))
    End Function
    Public Function BitClear(ByVal value As Integer, ByVal bit As Integer) As Integer
        ' BitClear(7, 1) returns 5.
        Return (value And (Not (1 << bit)))
    End Function
    Public Function BitTest(ByVal value As Integer, ByVal bit As Integer) As Boolean
        ' BitTest(5, 2) returns True, and BitTest(5, 1) returns False.
        Return (value And (1 << bit)) <> 0
    End Function

    '####################################################################################################################################
    'GESTIONE ACCESS
    '####################################################################################################################################
    Public Sub ACCESS_ApriConnessione()
        ' Impostare in write! Accertarsi che il File non sia ReadOnly

        Dim ACCESS_strConnection As String = DATABASE_PROVIDER & String.Concat("Data Source=", My.Application.Info.DirectoryPath, "\", DATABASE_FILE, ";Jet OLEDB:Database Password=", DATABASE_PASSWORD, ";")
        ' The connection string combines the provider, the database file in the application
        ' folder, and the Jet database password. On failure the exception is displayed and
        ' ACCESS_Connection is left unopened, so later queries fall into their own Catch.
        Try
            ACCESS_Connection = New OleDbConnection(ACCESS_strConnection)
            ACCESS_Connection.Open()
        Catch ex As Exception
            'condizione di Exception
            DisplayException(Me.Name, ex)
        End Try
    End Sub


    Public Sub ACCESS_ChiudiConnessione()
        ' Only an open connection is closed, and each object is disposed only if it exists, so
        ' this can run before any query or after a failed open.
        If ACCESS_Connection IsNot Nothing AndAlso ACCESS_Connection.State = ConnectionState.Open Then
            ACCESS_Connection.Close()
        End If
        If ACCESS_Connection IsNot Nothing Then
            ACCESS_Connection.Dispose()
        End If
        If ACCESS_DataSet IsNot Nothing Then
            ACCESS_DataSet.Dispose()
        End If
        If ACCESS_DataAdapter IsNot Nothing Then
            ACCESS_DataAdapter.Dispose()
        End If
    End Sub


    Public Function ACCESS_CaricaDatiFixture(ByVal ProductID As Integer) As Boolean
        Try
            ACCESS_Command = New OleDbCommand
            ACCESS_Command.CommandType = CommandType.Text
            ' OleDb binds parameters by position, so the "?" gets the single parameter added next
            ' and the name is not used for matching.
            ACCESS_Command.CommandText = "SELECT * FROM Fixtures WHERE Product_Code = ?"
            ACCESS_Command.Parameters.AddWithValue("@Product_Code", ProductID)
            ACCESS_Command.Connection = ACCESS_Connection

            ACCESS_DataAdapter = New OleDbDataAdapter()
            ACCESS_DataAdapter.SelectCommand = ACCESS_Command

            ' A new DataSet replaces the shared one on every call, so rows from any earlier query
            ' stop being readable through ACCESS_DataSet.
            ACCESS_DataSet = New DataSet()
            ACCESS_DataAdapter.Fill(ACCESS_DataSet, "Tabella")


            ' No matching product and a failed query both return False; only the failure shows the
            ' message box.
            If ACCESS_DataSet.Tables("Tabella").Rows.Count = 0 Then
                Return False
            End If

            Return True
        Catch ex As Exception
            ShowMessage("Collegamento archivio fallito", "Non è stato possibile connettersi all'archivio interno.")
            Return False
        End Try
    End Function
    Public Function ACCESS_CaricaDatiLinks() As Boolean
        Try
            ACCESS_Command = New OleDbCommand
            ACCESS_Command.CommandType = CommandType.Text
            ' All rows of Links are loaded, and the service panel shows at most three of them.
            ACCESS_Command.CommandText = "SELECT * FROM Links"
            ACCESS_Command.Connection = ACCESS_Connection

            ACCESS_DataAdapter = New OleDbDataAdapter()
            ACCESS_DataAdapter.SelectCommand = ACCESS_Command

            ACCESS_DataSet = New DataSet()
            ACCESS_DataAdapter.Fill(ACCESS_DataSet, "Tabella")


            If ACCESS_DataSet.Tables("Tabella").Rows.Count = 0 Then
                Return False
            End If

            Return True
        Catch ex As Exception
            ShowMessage("Collegamento archivio fallito", "Non è stato possibile connettersi all'archivio interno.")
            Return False
        End Try
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are disposed only on an explicit dispose, and the Finally makes sure the
            ' base form is disposed even if that throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
