''' <summary>One test for each thing the launcher does, run through the form as the program wires
''' it, with the device stand-in on a pty; then the rules those rest on.</summary>
Public Class LauncherTests

    Private Shared Function Digits(f As vbLauncher) As Byte()
        ' Reads the form's tmp_Show_Cifra field through TestRig.Field and keeps only its first
        ' four bytes, the codes of the four displayed digits.
        Return CType(TestRig.Field(f, "tmp_Show_Cifra"), Byte()).Take(4).ToArray()
    End Function

    ''' <summary>The display codes of the four digits of a value, as the remote shows them.</summary>
    Private Shared Function Shown(f As vbLauncher, value As String) As Byte()
        ' Each digit maps to its entry in TabellaDisplay with every bit inverted by the Xor 255;
        ' "0001" gives the inverted entry for 0 three times, then the inverted entry for 1.
        Dim table As Byte() = CType(TestRig.Field(f, "TabellaDisplay"), Byte())
        Return value.Select(Function(c) CByte(table(Val(c)) Xor 255)).ToArray()
    End Function

    Private Shared Sub Scan(rig As TestRig)
        ' The scan is started from the fixture page, then the rig ticks for as long as bit 1 of
        ' ctrlCOMM stays set; the loop returns only once that bit clears.
        rig.Form.radTile_FIX.PerformClick()
        TestRig.Run(rig.Form, "btnSCAN_Click", Nothing, EventArgs.Empty)
        Do While rig.Form.ctrlCOMM.Get(1)
            rig.Tick()
        Loop
    End Sub

    <Fact>
    Public Sub Start_OpensPortAndDatabase_AndCloseStopsThem()
        TestRig.MakeSpotDatabase()
        Using rig As New TestRig("3:4660:0x0123")
            rig.Form = New vbLauncher()
            rig.Form.Show()
            ' Waits up to 5000 for the 50 ms timer to start before checking that the port and the
            ' database are open.
            Assert.True(TestRig.WaitUntil(Function() rig.Form.timer50MS.Enabled, 5000))
            Assert.True(rig.Form.SERIAL_Port_Open)
            Assert.True(rig.Form.commPORT.IsOpen)
            Assert.Equal(ConnectionState.Open, rig.Form.ACCESS_Connection.State)

            TestRig.Run(rig.Form, "titleBar_Close", Nothing, EventArgs.Empty)
            Assert.False(rig.Form.timer50MS.Enabled)
            Assert.False(rig.Form.commPORT.IsOpen)
            Assert.Equal(ConnectionState.Closed, rig.Form.ACCESS_Connection.State)
        End Using
        Using rig As New TestRig()
            ' With the port-list variable cleared, no port is listed, so the launcher starts
            ' without a serial connection.
            Environment.SetEnvironmentVariable("PRIBETIX_PNP_ENTITIES", Nothing)
            rig.Launch()
            Assert.False(rig.Form.SERIAL_Port_Open)
        End Using
        ' A listed port that fails to open (here a plain file) leaves the retry message; F5 retries.
        Using rig As New TestRig("3:4660:0x0123")
            ' A temporary plain file is listed as the port; it is deleted only after launch, so
            ' the open attempt meets a file that cannot act as a serial port.
            Dim busy As String = Path.GetTempFileName()
            TestRig.ListPort(busy)
            rig.Launch()
            File.Delete(busy)
            Assert.False(rig.Form.SERIAL_Port_Open)
            Assert.Equal("Connessione fallita", rig.Form.radAlert.CaptionText)
            ' rig.AppPath is listed before F5, so the retry succeeds.
            TestRig.ListPort(rig.AppPath)
            TestRig.Run(rig.Form, "vbLauncher_KeyDown", rig.Form, New KeyEventArgs(Keys.F5))
            Assert.True(rig.Form.SERIAL_Port_Open)
        End Using
    End Sub

    <Fact>
    Public Sub Scan_ListsTheAnsweringFixtures_AndStopScanEndsEarly()
        TestRig.MakeSpotDatabase()
        Using rig As New TestRig("3:4660:0x0123", "7:4661:0x0100")
            rig.Launch()
            ' The device holds IDs 3 and 7, so only those answer the probes; the remaining IDs get
            ' silence.
            Scan(rig)
            ' ID 3 carries product 4660, which has a name in the spot database; ID 7 carries 4661,
            ' which has no entry, so only its number is listed.
            Assert.Equal({"3 - Spot 60", "7"}, rig.Form.cmbFIX_List.Items.Cast(Of String)())
            ' The buffer is indexed by ID minus one: index 2 holds ID 3's product code and index 6
            ' holds ID 7's.
            Assert.Equal(4660, rig.Form.REMOTE_Fixture_BUFFER(2))
            Assert.Equal(4661, rig.Form.REMOTE_Fixture_BUFFER(6))
            Assert.Equal(3, rig.Form.REMOTE_Fixture_ID)
            Assert.False(rig.Form.ctrlCOMM.Get(1))

            ' A second scan is stopped once REMOTE_Fixture_ID reaches 5, after ID 3 has answered
            ' but before ID 7 is probed, so the list keeps only ID 3 and the remote returns to it.
            TestRig.Run(rig.Form, "btnSCAN_Click", Nothing, EventArgs.Empty)
            Do While rig.Form.REMOTE_Fixture_ID < 5
                rig.Tick()
            Loop
            TestRig.Run(rig.Form, "btnSCAN_Click", Nothing, EventArgs.Empty)
            Assert.False(rig.Form.ctrlCOMM.Get(1))
            Assert.Equal({"3 - Spot 60"}, rig.Form.cmbFIX_List.Items.Cast(Of String)())
            Assert.Equal(3, rig.Form.REMOTE_Fixture_ID)
        End Using
    End Sub

    <Fact>
    Public Sub ListChoice_MovesTheRemote_AndIdentifiesFor15Packets()
        TestRig.MakeSpotDatabase()
        Using rig As New TestRig("3:4660:0x0123", "7:4661:0x0100")
            rig.Launch()
            Scan(rig)
            ' Index 1 in the list is ID 7, so choosing it moves the remote to that fixture.
            rig.Form.cmbFIX_List.SelectedIndex = 1
            Assert.Equal(7, rig.Form.REMOTE_Fixture_ID)
            ' The device prints an IDENTIFY line only when flags bit 0 changes, so after 15
            ' packets it must have seen the bit set and never cleared; the 16th packet clears it.
            rig.Tick(15)
            Assert.True(rig.Saw("IDENTIFY 7 = 1"))
            Assert.DoesNotContain("IDENTIFY 7 = 0", rig.Lines())
            rig.Tick()
            Assert.True(rig.Saw("IDENTIFY 7 = 0"))
        End Using
    End Sub

    <Fact>
    Public Sub Remote_ShowsTheFixtureValue_KeysReachIt_AndMenuTurnsToLcd()
        TestRig.MakeSpotDatabase()
        Using rig As New TestRig("3:4660:0x0123")
            rig.Launch()
            rig.Remote(3)
            ' The device starts every fixture at value 0, so the first ATR reply carries the
            ' digits 0000.
            Assert.Equal(Shown(rig.Form, "0000"), Digits(rig.Form))

            ' R reaches the device as key bit 1 (PLUS), which steps the value once per press
            ' because only newly set bits count as pressed.
            rig.Press(Keys.R)
            Assert.True(rig.Saw("VALUE 3 = 1"))
            ' The tick is needed because the display shows the new value only after the next ATR
            ' reply.
            rig.Tick()
            Assert.Equal(Shown(rig.Form, "0001"), Digits(rig.Form))
            ' E sends bit 0 (MINUS), taking the value from 1 back to 0.
            rig.Press(Keys.E)
            Assert.True(rig.Saw("VALUE 3 = 0"))

            ' Q sends bit 3 (MENU); the device switches to LCD mode and resets its image quarter.
            rig.Press(Keys.Q)
            Assert.True(rig.Saw("MODE 3 = LCD"))
            ' Each LCD reply carries one 256-byte quarter of the 1024-byte image, cycling through
            ' quarters 1 to 4, so at least four replies are needed before the whole image has
            ' arrived.
            rig.Tick(5)
            Assert.True(rig.Form.panel_Display_LCD.Visible)
            Assert.False(rig.Form.panel_Display_SEG.Visible)
            Dim image As Byte() = CType(TestRig.Field(rig.Form, "tmp_PixelLCD"), Byte())
            Assert.Equal(rig.Form.ATR_LCD_Data.Take(1024), image.Take(1024))
            ' At value 0 the device draws four zeros, each with six segments lit, so the image
            ' cannot be all blank.
            Assert.Contains(image, Function(b) b <> 0)

            rig.Press(Keys.Q)
            rig.Tick(2)
            Assert.True(rig.Form.panel_Display_SEG.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Remote_ThreeMissedRepliesBringBackTheIdCode()
        TestRig.MakeSpotDatabase()
        Using rig As New TestRig("3:4660:0x0123")
            rig.Launch()
            rig.Remote(3)
            Assert.False(rig.Form.ctrlDISPLAY.Get(2))
            Assert.Equal("Spot 60", rig.Form.lblFIX_Name.Text)
            ' ID 4 is not held by the device, so from here on every remote packet goes unanswered.
            rig.Form.REMOTE_Fixture_ID = 4
            ' Two missed replies still keep the fixture's code hidden; the third sets ctrlDISPLAY
            ' bit 2 and clears the name.
            rig.Tick(2)
            Assert.False(rig.Form.ctrlDISPLAY.Get(2))
            rig.Tick()
            Assert.True(rig.Form.ctrlDISPLAY.Get(2))
            Assert.Equal("", rig.Form.lblFIX_Name.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DisplayResizeKeys_StepBetweenTheThreeSizes_OnlyOnTheRemotePage()
        Using rig As New TestRig()
            TestRig.MakeSpotDatabase()
            rig.Launch()
            Dim lcd As Panel = rig.Form.panel_Display_LCD
            ' Off the fixture page the minus key does nothing, so the panel stays at 516.
            Key(rig, Keys.Subtract)
            Assert.Equal(516, lcd.Width)
            rig.Form.radTile_FIX.PerformClick()
            ' Sizes stop at the smallest: a third press leaves 260. The checked widths fit 128 ×
            ' PixelDimension + 4 (4 gives 516, 2 gives 260), and the height 64 × 4 + 4 = 260.
            For Each expected As Integer In {388, 260, 260}
                Key(rig, Keys.Subtract)
                Assert.Equal(expected, lcd.Width)
                Assert.Equal(expected, rig.Form.panel_Display_SEG.Width)
            Next
            Assert.Equal(CByte(2), TestRig.Field(rig.Form, "PixelDimension"))
            ' The plus key steps back up and stops at 516 in the same way.
            For Each expected As Integer In {388, 516, 516}
                Key(rig, Keys.Add)
                Assert.Equal(expected, lcd.Width)
            Next
            Assert.Equal(260, lcd.Height)
            Assert.Equal(CByte(4), TestRig.Field(rig.Form, "PixelDimension"))
        End Using
    End Sub

    Private Shared Sub Key(rig As TestRig, key As Keys)
        TestRig.Run(rig.Form, "vbLauncher_KeyDown", rig.Form, New KeyEventArgs(key))
    End Sub

    <Fact>
    Public Sub Dmx_FaderValuesReachTheDeviceOnTheirChannels()
        TestRig.MakeSpotDatabase()
        Using rig As New TestRig("3:4660:0x0123")
            rig.Launch()
            rig.Form.radTile_DMX.PerformClick()
            rig.Form.trackDMX_01.Value = 255
            ' Each scroll step moves the faders by 12 channels: at step 2, fader 1 shows channel 1
            ' + 2 × 12 = 25.
            rig.Form.radHScroll.Value = 2
            Assert.Equal("25", rig.Form.lblTrack_01.Text)
            ' At step 2, fader 12 drives channel 25 + 11 = 36, which the device reports as DMX 36
            ' = 7.
            rig.Form.trackDMX_12.Value = 7
            ' At step 42, fader 1 is channel 1 + 42 × 12 = 505 and fader 8 is 512; faders 9 to 12
            ' would pass 512, so they are hidden.
            rig.Form.radHScroll.Value = 42
            Assert.Equal("505", rig.Form.lblTrack_01.Text)
            Assert.Equal("512", rig.Form.lblTrack_08.Text)
            Assert.False(rig.Form.trackDMX_09.Visible)
            Assert.False(rig.Form.lblTrack_12.Visible)
            rig.Form.trackDMX_01.Value = 40
            ' The device prints a DMX line only for channels whose value changed, so each of the
            ' three settings must have reached its own channel.
            rig.Tick()
            Assert.True(rig.Saw("DMX 1 = 255"))
            Assert.True(rig.Saw("DMX 36 = 7"))
            Assert.True(rig.Saw("DMX 505 = 40"))
            rig.Form.radHScroll.Value = 0
            ' Scrolling back to 0 gives fader 1 its stored channel-1 value of 255 and shows fader
            ' 9 again.
            Assert.Equal(255, rig.Form.trackDMX_01.Value)
            Assert.True(rig.Form.trackDMX_09.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Map_FoundIdsAreGreen_DoubleClickOpensTheRemote_EmptyCellsDoNothing()
        TestRig.MakeSpotDatabase()
        Using rig As New TestRig()
            rig.Launch()
            ' A nonzero product code at index 2 marks ID 3 as found, without running a scan.
            rig.Form.REMOTE_Fixture_BUFFER(2) = 4660
            rig.Form.radTile_MAP.PerformClick()
            Dim cells As Control() = rig.Form.TableLayoutPanel3.Controls.Cast(Of Control)().ToArray()
            ' There is one cell per ID, 1 to 250, and cell index = ID minus one.
            Assert.Equal(250, cells.Length)
            Assert.Equal(Color.Green, cells(2).BackColor)
            Assert.Equal(Color.White, cells(0).BackColor)

            TestRig.Run(rig.Form, "labelFIX_MAP_MouseEnter", cells(2), EventArgs.Empty)
            Assert.Contains("Fixture Name: Spot 60", rig.Form.toolTip_FIX.GetToolTip(cells(2)))
            Assert.Contains("Product Code: 4660", rig.Form.toolTip_FIX.GetToolTip(cells(2)))

            ' Double-clicking an empty cell still selects its ID, but the page stays on fixture
            ' selection.
            TestRig.Run(rig.Form, "labelFIX_MAP_DoubleClick", cells(0), EventArgs.Empty)
            Assert.Equal(1, rig.Form.REMOTE_Fixture_ID)
            Assert.Equal("Fixture Select", TestRig.Field(rig.Form, "currentExample"))

            TestRig.Run(rig.Form, "labelFIX_MAP_DoubleClick", cells(2), EventArgs.Empty)
            Assert.Equal(3, rig.Form.REMOTE_Fixture_ID)
            ' A found cell also opens the remote page and sets the show-fixture trigger to 15.
            Assert.Equal(15, rig.Form.COMM_ShowFix_TRIGGER)
            Assert.Equal("Fixture Remote", TestRig.Field(rig.Form, "currentExample"))
            Assert.True(rig.Form.panelFIX.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub FixtureInfo_FromTheDatabase_LinkButtonsOpenTheirLinks_EmptyForAnUnknownProductCode()
        ' Each row holds product code, name, brand, channel count, three mode flags, manual link
        ' and web link; the first flag is shown as DMX and the third as ARTnet.
        TestRig.MakeDatabase(New Object() {4660, "Spot 60", "Acme", 16, True, False, True, "http://acme.example/spot.pdf", ""},
                             New Object() {4662, "Wash 8", "Acme", 8, False, False, False, "", "http://acme.example/wash"})
        Using rig As New TestRig("3:4660:0x0123", "5:4662:0x0100", "7:4661:0x0100")
            rig.Launch()
            rig.Remote(3)
            ' Version 0x0123 is shown as v.123, its hex digits without leading zeros.
            Assert.Equal({"Spot 60", "4660", "Acme", "16", "v.123"},
                         {rig.Form.lblFIX_Name.Text, rig.Form.lblFIX_PID.Text, rig.Form.lblFIX_Brand.Text, rig.Form.lblFIX_Channel.Text, rig.Form.lblFIX_Version.Text})
            Assert.Equal({"Mode DMX", "Mode ARTnet"}, rig.Form.listModality.Items.Cast(Of String)())
            Assert.False(rig.Form.btnLINK_Web.Enabled)
            rig.Form.btnLINK_Man.PerformClick()
            ' rig.Opened(n) gives the links opened so far, once there are n of them; with an empty
            ' web link, only the manual can be opened.
            Assert.Equal({"http://acme.example/spot.pdf"}, rig.Opened(1))

            rig.Remote(5)
            Assert.False(rig.Form.btnLINK_Man.Enabled)
            rig.Form.btnLINK_Web.PerformClick()
            Assert.Equal({"http://acme.example/spot.pdf", "http://acme.example/wash"}, rig.Opened(2))

            ' Product 4661 has no row, so every field is cleared and both link buttons are
            ' disabled.
            rig.Remote(7)
            Assert.Equal("", rig.Form.lblFIX_Name.Text)
            Assert.Empty(rig.Form.listModality.Items)
            Assert.False(rig.Form.btnLINK_Man.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ServiceLinks_ShowUpToThreeRows_OpenWebAndMail_SkypeMarked_EmptySkipped()
        ' Four rows are given, but only the first three become links.
        TestRig.MakeDatabase(New Object() {1, "http://service.example", "WEB"}, New Object() {2, "acme.help", "SKYPE"},
                             New Object() {3, "help@acme.example", "ADDRESS"}, New Object() {4, "http://more.example", "WEB"})
        Using rig As New TestRig()
            rig.Launch()
            rig.Form.radTile_SERVICE.PerformClick()
            Dim links As LinkLabel() = rig.Form.layoutLINKS.Controls.Cast(Of LinkLabel)().ToArray()
            ' A SKYPE row is shown with a "SKYPE Call: " prefix, and an ADDRESS row as the bare
            ' address.
            Assert.Equal({"http://service.example", "SKYPE Call: acme.help", "help@acme.example"}, links.Select(Function(l) l.Text))
            Assert.Equal("WEB", links(0).Tag)
            TestRig.Run(links(0), "OnClick", EventArgs.Empty)
            Assert.Equal({"http://service.example"}, rig.Opened(1))
            TestRig.Run(links(1), "OnClick", EventArgs.Empty)
            TestRig.Run(links(2), "OnClick", EventArgs.Empty)
            ' Clicking the Skype link opens nothing, while the address opens with a mailto:
            ' prefix.
            Assert.Equal({"http://service.example", "mailto:help@acme.example"}, rig.Opened(2))
        End Using
        ' A row with an empty text creates no link at all.
        TestRig.MakeDatabase(New Object() {1, "", "WEB"})
        Using rig As New TestRig()
            rig.Launch()
            rig.Form.radTile_SERVICE.PerformClick()
            Assert.Empty(rig.Form.layoutLINKS.Controls)
        End Using
    End Sub

    <Fact>
    Public Sub DownloadPictures_EachOpensItsOwnLink()
        TestRig.MakeSpotDatabase()
        Using rig As New TestRig()
            rig.Launch()
            rig.Form.radTile_DOWNLOADS.PerformClick()
            Dim pictures As PictureBox() = {rig.Form.pictLink_1, rig.Form.pictLink_2, rig.Form.pictLink_3}
            For i As Integer = 0 To pictures.Length - 1
                TestRig.Run(pictures(i), "OnClick", EventArgs.Empty)
                ' Each click waits for its own opening before the next one, and each picture's Tag
                ' holds the link it opens.
                rig.Opened(i + 1)
            Next
            Assert.Equal(pictures.Select(Function(p) p.Tag.ToString), rig.Opened(3))
        End Using
    End Sub

    ''' <summary>An ATS reply (answer to the scan probe) for an ID, with its checksum.</summary>
    Private Shared Function AtsReply(id As Byte, Optional length As Byte = 11) As Byte()
        ' Same layout as the device's ATS reply: product 0x1234 and version 0x0123, low byte
        ' first, with the checksum of bytes 5 to 11 in bytes 12 and 13.
        Dim frame As Byte() = {0, 33, 81, length, 0, id, 0, &H34, &H12, &H23, 1, 0, 0, 0}
        TestRig.Sum(frame, 5, 7).CopyTo(frame, 12)
        Return frame
    End Function

    <Fact>
    Public Sub AfsReply_WithWrongChecksumIdOrLength_IsRefused()
        TestRig.MakeSpotDatabase()
        Using rig As New TestRig()
            rig.Launch()
            rig.Form.REMOTE_Fixture_ID = 5
            rig.AnswerOnce(AtsReply(5))
            ' The rig has no device fixtures, so AnswerOnce supplies the only reply; &H12 is the
            ' high byte of product 0x1234.
            Assert.True(rig.Form.SERIALE_Gest_PACKET_AFS())
            Assert.Equal(&H12, rig.Form.ATS_H_Fix_PROD)

            Dim badSum As Byte() = AtsReply(5)
            badSum(12) = CByte(badSum(12) + 1)
            ' The replies are refused for three separate reasons: a checksum off by one, an ID
            ' other than 5, and a length field of 12 on a 14-byte frame.
            For Each reply As Byte() In {badSum, AtsReply(6), AtsReply(5, 12)}
                rig.AnswerOnce(reply)
                Assert.False(rig.Form.SERIALE_Gest_PACKET_AFS())
            Next
        End Using
    End Sub

    ''' <summary>An ATR reply (answer to the remote packet) in 7-segment mode, showing 0042.</summary>
    Private Shared Function AtrReply(id As Byte) As Byte()
        ' A 26-byte frame whose length field, 23, is its size minus 3, as in the device's reply.
        ' Bytes 18 to 21 give the digits rightmost first, 2, 4, 0, 0, which read as 0042.
        Dim frame As Byte() = {0, 33, 83, 23, 0, id, 0, &H34, &H12, &H23, 1, 1, 0, 0, 17, 0, 0, 0, 2, 4, 0, 0, 0, 0, 0, 0}
        TestRig.Sum(frame, 5, 19).CopyTo(frame, 24)
        Return frame
    End Function

    <Fact>
    Public Sub AfrReply_WithWrongChecksumIdOrLength_IsRefused()
        TestRig.MakeSpotDatabase()
        Using rig As New TestRig()
            rig.Launch()
            rig.Form.REMOTE_Fixture_ID = 5
            rig.AnswerOnce(AtrReply(5))
            Assert.True(rig.Form.SERIALE_Gest_PACKET_AFR())
            Assert.Equal({CByte(2), CByte(4), CByte(0), CByte(0)}, {rig.Form.ATR_7SEG_04, rig.Form.ATR_7SEG_03, rig.Form.ATR_7SEG_02, rig.Form.ATR_7SEG_01})

            Dim badSum As Byte() = AtrReply(5)
            badSum(25) = CByte(badSum(25) + 1)
            ' One extra byte makes the frame longer than its length field says.
            Dim badLength As Byte() = AtrReply(5).Concat({CByte(0)}).ToArray()
            For Each reply As Byte() In {badSum, AtrReply(9), badLength}
                rig.AnswerOnce(reply)
                Assert.False(rig.Form.SERIALE_Gest_PACKET_AFR())
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Checksum_WhoseSumPasses255_IsAccepted()
        TestRig.MakeSpotDatabase()
        ' With product 65535 and version 0xFFFF, the ATS bytes 5 to 11 sum to 9 + 4 × 255 = 1029,
        ' so the checksum's high byte is nonzero.
        Using rig As New TestRig("9:65535:0xFFFF")
            rig.Launch()
            rig.Form.REMOTE_Fixture_ID = 9
            Assert.True(rig.Form.SERIALE_Gest_PACKET_AFS())
            Assert.True(rig.Form.SERIALE_Gest_PACKET_AFR())
            ' 255 is the high byte of version 0xFFFF.
            Assert.Equal(255, rig.Form.ATR_H_Fix_VERS)
        End Using
    End Sub

End Class
