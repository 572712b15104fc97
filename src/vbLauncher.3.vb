' Declares the state the launcher form shares across its parts: the serial port, the ctrlSYSTEM
' bits that sequence opening and closing, the display colours, sizes and pixel buffers, the DMX
' buffer, and the groups of handshake bytes and protocol buffers. Arrays follow the Visual Basic
' rule that a declared bound n gives n + 1 elements, with indices 0 to n.
Imports System.Timers
Imports System.IO.Ports
Imports Telerik.WinControls.UI

Partial Public Class vbLauncher

    Public Const DSP_Version As Byte = 1, DSP_Revision As Byte = 0 'PER IL DSP (COMUNICAZIONE FIRMWARE-FIRMWARE)

    '=====================================
    Public DATABASE_PROVIDER As String = ""
    '=====================================

    '=====================================
    'EDITING DEI FIXTURES
    '=====================================
    Public MyXML_ProgramData As System.Xml.XmlDocument
    '=====================================

    '=====================================
    Public WithEvents commPORT As SerialPort
    ''' <summary>
    ''' Bit 0 marks the opening phase and bit 1 the closing phase. The constructor and
    ''' titleBar_Close set them, and the two form timers read them.
    ''' </summary>
    Public ctrlSYSTEM As New BitArray(16, False)
    '=====================================

    '=====================================
    'VARIABILI PER LA FORM
    '=====================================
    '=====================================

    'VARIABILI PER LA FORM
    '=====================================
    Dim isFormMoving As Boolean = False
    ''' <summary>
    ''' Holds the name of the page on show. "Fixture Remote" enables the display resize keys, and
    ''' OnExampleClosed resets the name to empty.
    ''' </summary>
    Dim currentExample As String = String.Empty
#Region "Private Fields"

    ' We will make an element to behave like a page in iOS - opens full screen on tap

    ' A list of controls - one control per example instance

#End Region

    '=====================================
    'PER I DISPLAY
    '=====================================
    Public ctrlDISPLAY As New BitArray(8, False)
    Dim Sfondo1_Display_SEG As Color = Color.FromArgb(255, 83, 83, 83)
    Dim Sfondo2_Display_SEG As Color = Color.FromArgb(255, 181, 183, 183)
    Dim Sfondo3_Display_SEG As Color = Color.FromArgb(255, 223, 226, 230)
    Dim ColorSegmentON As Color = Color.FromArgb(255, 180, 0, 0)
    ''' <summary>
    ''' The off colour has alpha 30, so unlit segments show as a faint dark red behind the lit ones.
    ''' </summary>
    Dim ColorSegmentOFF As Color = Color.FromArgb(30, 90, 0, 0)
    ''' <summary>
    ''' Five bytes each, indices 0 to 4.
    ''' </summary>
    Dim Show_Cifra(4) As Byte
    Dim tmp_Show_Cifra(4) As Byte
    ''' <summary>
    ''' 1025 bytes each, indices 0 to 1024.
    ''' </summary>
    Dim PixelLCD(1024) As Byte
    Dim tmp_PixelLCD(1024) As Byte
    ''' <summary>
    ''' Starts at 4, the factor for the 516 by 260 panel size. The plus and minus keys move it
    ''' between 2 and 4.
    ''' </summary>
    Dim PixelDimension As Byte = 4
    Dim PixelLight As Byte = 0
    Dim TabellaDisplay As Byte() = New Byte() {3, 159, 37, 13, 153, 73, 65, 31, 1, 9, 2, 158, 36, 12, 152, 72, 64, 30, 0, 8, 197, 213, 113, 255, 253, 99, 49, 97, 245, 229, 227, 133, 145, 17, 49, 225, 151, 193, 227, 223, 19, 133, 73, 67, 213, 131, 3, 135, 199, 57, 159, 244, 144, 16, 48, 224, 192, 226, 222, 18, 132, 72, 66, 212, 130, 2, 134, 198, 158, 17, 193, 99, 133, 97, 113, 67, 16, 192, 98, 132, 96, 112, 66, 212, 131, 129, 17, 193, 229, 133, 97, 113, 67, 145, 223, 135, 227, 19, 213, 197, 49, 49, 245, 73, 225, 199, 131, 137, 16, 192, 98, 132, 96, 112, 66, 144, 222, 134, 226, 18, 212, 196, 48, 24, 244, 72, 224, 198, 130, 136}
    '=====================================

    '=====================================
    'VARIABILI DI SERVIZIO
    '=====================================
    Public DMX_Buffer(512) As Byte
    Public ctrlCOMM As New BitArray(32, False)
    Public REMOTE_Fixture_ID As UInt16 = 1
    Public REMOTE_Fixture_SCAN As UInt16 = 1
    ''' <summary>
    ''' 251 entries, indices 0 to 250.
    ''' </summary>
    Public REMOTE_Fixture_BUFFER(250) As UInt16
    '=====================================

    '=====================================
    'HANDSHAKING FIRMWARE PER RICONOSCIMENTO FIXTURE
    '=====================================
    'VARIABILI PER LA CLASSE DI MASTERIZZAZIONE DEL FIXTURE
    Public AFS_L_Version As Byte = SOFTWARE_VERSIONE_REM_L, AFS_H_Version As Byte = SOFTWARE_VERSIONE_REM_H
    Public AFS_L_Fix_ID As Byte = 0, AFS_H_Fix_ID As Byte = 0
    Public AFS_Fix_DELAY As Byte = 0
    Public AFS_FLAG As Byte = 0
    '=====================================
    Public ATS_L_Fix_ID As Byte = 0, ATS_H_Fix_ID As Byte = 0
    Public ATS_L_Fix_VERS As Byte = 0, ATS_H_Fix_VERS As Byte = 0
    Public ATS_L_Fix_PROD As Byte = 0, ATS_H_Fix_PROD As Byte = 0
    Public ATS_FLAG As Byte = 0
    '=====================================
    'HANDSHAKING DEL FIXTURE FIRMWARE
    '=====================================
    'VARIABILI PER LA CLASSE SCHEDA CONTROLLER
    Public AFR_L_Version As Byte = SOFTWARE_VERSIONE_REM_L, AFR_H_Version As Byte = SOFTWARE_VERSIONE_REM_H
    Public AFR_L_Fix_ID As Byte = 0, AFR_H_Fix_ID As Byte = 0 'DEL FIXTURE
    ''' <summary>
    ''' Key bits driven by the form's key handlers: Q bit 3, W bit 2, E bit 0 and R bit 1.
    ''' </summary>
    Public AFR_Fix_TASTI As Byte = 0
    Public AFR_FLAG As Byte = 0
    ''' <summary>
    ''' AFR_EXG_Data_BUF holds 129 bytes, indices 0 to 128, and its offset starts at 14.
    ''' </summary>
    Public AFR_EXG_Data_OFF As Byte = 14, AFR_EXG_Data_LEN As Byte = 0, AFR_EXG_Data_TYP As Byte = 0, AFR_EXG_Data_FLG As Byte = 0, AFR_EXG_Data_BUF(128) As Byte
    '=====================================
    Public ATR_L_Fix_ID As Byte = 0, ATR_H_Fix_ID As Byte = 0 'DEL FIXTURE
    Public ATR_L_Fix_VERS As Byte = 0, ATR_H_Fix_VERS As Byte = 0
    Public ATR_L_Fix_PROD As Byte = 0, ATR_H_Fix_PROD As Byte = 0
    Public ATR_L_Fix_DMX As Byte = 0, ATR_H_Fix_DMX As Byte = 0
    Public ATR_FLAG As Byte = 0
    ''' <summary>
    ''' ATR_EXG_Data_BUF also holds 129 bytes, and its offset starts at 17.
    ''' </summary>
    Public ATR_EXG_Data_OFF As Byte = 17, ATR_EXG_Data_LEN As Byte = 0, ATR_EXG_Data_TYP As Byte = 0, ATR_EXG_Data_FLG As Byte = 0, ATR_EXG_Data_BUF(128) As Byte
    '=====================================
    Public ATR_7SEG_01 As Byte = 0, ATR_7SEG_02 As Byte = 0, ATR_7SEG_03 As Byte = 0, ATR_7SEG_04 As Byte = 0
    ''' <summary>
    ''' ATR_LCD_Data holds 1025 bytes, indices 0 to 1024, with ATR_LCD_Index kept as a UInt16.
    ''' </summary>
    Public ATR_LCD_Light As Byte = 0, ATR_LCD_Index As UInt16 = 0, ATR_LCD_Data(1024) As Byte
    '=====================================

    '=====================================
    'VARIABILI PER IL PROTOCOLLO DI COMUNICAZIONE
    '=====================================
    Public SERIAL_DATA_Buffer_RX(513) As Byte
    ''' <summary>
    ''' Both serial buffers, receive above and transmit here, hold 514 bytes each, indices 0 to 513.
    ''' </summary>
    Public SERIAL_DATA_Buffer_TX(513) As Byte
    '=====================================

End Class
