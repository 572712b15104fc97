' Declares the fields of a designer-generated Telerik RadForm: version constants, Jet OLE DB
' settings for the Fixtures.mdb database, display and communication counters, serial-port state,
' shared ADO.NET objects, and the tiles, panels, track bars, buttons and timers placed on the
' form. Every field is an instance member that any method of vbLauncher can read or write. Object
' fields start as Nothing and numeric fields as zero until code assigns them.
Imports Telerik.WinControls.UI
Imports System.IO.Ports
Imports System.Collections
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Threading
Imports Telerik.WinControls
Imports System.Deployment.Application
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class vbLauncher
    Inherits Telerik.WinControls.UI.RadForm

    Public Const SOFTWARE_VERSIONE As Integer = &H11000
    Public Const SOFTWARE_VERSIONE_U As Byte = 1
    Public Const SOFTWARE_VERSIONE_H As Byte = 1
    Public Const SOFTWARE_VERSIONE_L As Byte = 0
    Public Const SOFTWARE_VERSIONE_REM_H As Byte = 1
    Public Const SOFTWARE_VERSIONE_REM_L As Byte = 16

    ''' <summary>
    ''' The Jet 4.0 OLE DB provider opens Access .mdb files such as DATABASE_FILE. The trailing
    ''' semicolon lets further key=value pairs, such as the data source and password, be appended to
    ''' form a full connection string.
    ''' </summary>
    Public Const DATABASE_PROVIDER_32 As String = "Provider = Microsoft.Jet.OLEDB.4.0;"
    Public Const DATABASE_PROVIDER_64 As String = "Provider = Microsoft.Jet.OLEDB.4.0;"
    Public Const DATABASE_FILE As String = "Fixtures.mdb"
    Public Const DATABASE_PASSWORD As String = "YOUR_DATABASE_PASSWORD"

    ''' <summary>
    ''' Holds a reference to a vbLauncher instance; it stays Nothing until some code assigns it.
    ''' </summary>
    Friend frmLauncher As vbLauncher

    Dim headerLabel As Telerik.WinControls.UI.LightVisualElement
    Dim titleBar As Telerik.WinControls.UI.RadTitleBarElement
    Dim backButton As Telerik.WinControls.UI.RadButtonElement
    Dim examplePage As Telerik.WinControls.UI.LightVisualElement


    ''' <summary>
    ''' Defaults to False until set.
    ''' </summary>
    Public Is64bit As Boolean


#Region "VARIABILI di CONTROLLO"
    Public My_Opacity As Decimal
    ''' <summary>
    ''' Windows message number of WM_SIZE, which is sent to a window after its size changes; a
    ''' WndProc override can compare Message.Msg against this value.
    ''' </summary>
    Public Const WM_SIZE As Integer = &H5
#End Region


#Region "GESTIONE CONTROLLI METRO"
    ''' <summary>
    ''' Keys must be unique: Dictionary.Add throws on a duplicate key, while assigning through the
    ''' indexer replaces the stored control.
    ''' </summary>
    Private exampleControls As Dictionary(Of String, System.Windows.Forms.UserControl)

#End Region

    Private SkypeCall As String

#Region "VARIABILI DISPLAY"

    Public Segmenti_Cifra As CIFRA_DISPLAY


#End Region

#Region "VARIABILI DMX"


#End Region

#Region "VARIABILI di COMUNICAZIONE"

    'contatore per timeout di verifica connessione corretta
    Public COMM_Timeout_Fix_MISS As Integer


    'contatore per tempo visualizzazione testo fisso su display
    Public COMM_cntTIME_Display As Integer
    ''' <summary>
    ''' Both limits are counted in whatever step COMM_cntTIME_Display is advanced by, so the ON
    ''' limit (10) is twice the OFF limit (5).
    ''' </summary>
    Public Const TIME_DISPLAY_ON As Integer = 10
    Public Const TIME_DISPLAY_OFF As Integer = 5

#Region "COMANDI BUFFER x COMUNICAZIONE TELECOMANDO"

    'MAPPA REMOTE MODEL telecomando SINTONIZZATO

    Public COMM_ShowFix_TRIGGER As Integer

#End Region

#Region "COMUNICAZIONI SINCRONE (VARIABILI SCAMBIATE TRA LAUNCHER E TELECOMANDI)"
    'start scan command

    'Answer Fixture Settings

    'Answer Fixture Remote
    'Start Fixture REMOTE_Fixture_SCOMMAND
    'Riservato per dati scambiati

    'Start Fixture with TimeOut

    'Riservato

    'IMMAGINI a MATRICE
    'Contatore di luminosità pixel led display LCD
    'indice address figura
    'data address + n byte

#End Region


#End Region

#Region "BUFFER SERIAL"

    Public SERIAL_Port_Open As Boolean
    ''' <summary>
    ''' As Byte fields these hold only 0 to 255; with VB's default overflow checking, converting a
    ''' larger Integer into either one raises an OverflowException.
    ''' </summary>
    Public SERIAL_Low_CHECK As Byte
    Public SERIAL_High_CHECK As Byte

#End Region

#Region "COMANDI per DATABASE"
    Public ACCESS_TimeStamp_EVENTO As String
    Public ACCESS_Connection As OleDbConnection
    Public ACCESS_Command As OleDbCommand
    ''' <summary>
    ''' An OleDbCommandBuilder derives insert, update and delete commands for its data adapter from
    ''' that adapter's SelectCommand, so it needs a select query that returns a key column.
    ''' </summary>
    Public ACCESS_CommandBuilder As OleDbCommandBuilder
    Public ACCESS_DataAdapter As OleDbDataAdapter
    ''' <summary>
    ''' The DataSet is filled by the data adapter; ACCESS_Row can then point at one row of one of
    ''' its tables.
    ''' </summary>
    Public ACCESS_DataSet As DataSet
    Public ACCESS_Row As DataRow
#End Region


    ''' <summary>
    ''' Container the designer uses to collect non-visual components such as the timers, so they can
    ''' be disposed together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers. Assigning a new object to a
    ''' WithEvents field moves those handlers to the new object. Windows Forms timers raise Tick on
    ''' the UI thread, so their handlers can touch controls without Invoke.
    ''' </summary>
    Friend WithEvents timerFADE As System.Windows.Forms.Timer
    Friend WithEvents timerSERVICE As System.Windows.Forms.Timer
    Friend WithEvents TelerikMetroBlueTheme As Telerik.WinControls.Themes.TelerikMetroBlueTheme
    Friend WithEvents LauncherGroup As Telerik.WinControls.UI.TileGroupElement
    Friend WithEvents radTile_FIX As Telerik.WinControls.UI.RadTileElement
    Friend WithEvents RadTileElement1 As Telerik.WinControls.UI.RadTileElement
    Friend WithEvents radTile_DMX As Telerik.WinControls.UI.RadTileElement
    Friend WithEvents radTile_SERVICE As Telerik.WinControls.UI.RadTileElement
    Friend WithEvents radTile_MAP As Telerik.WinControls.UI.RadTileElement
    Friend WithEvents panelDMX As System.Windows.Forms.Panel
    Friend WithEvents RadTileElement2 As Telerik.WinControls.UI.RadTileElement
    Friend WithEvents GTrackBar16 As gTrackBar.gTrackBar
    Friend WithEvents panelFIX As System.Windows.Forms.Panel
    Friend WithEvents trackDMX_12 As gTrackBar.gTrackBar
    Friend WithEvents trackDMX_11 As gTrackBar.gTrackBar
    Friend WithEvents trackDMX_10 As gTrackBar.gTrackBar
    Friend WithEvents trackDMX_09 As gTrackBar.gTrackBar
    Friend WithEvents trackDMX_08 As gTrackBar.gTrackBar
    Friend WithEvents trackDMX_07 As gTrackBar.gTrackBar
    Friend WithEvents trackDMX_06 As gTrackBar.gTrackBar
    Friend WithEvents trackDMX_05 As gTrackBar.gTrackBar
    Friend WithEvents trackDMX_04 As gTrackBar.gTrackBar
    Friend WithEvents trackDMX_03 As gTrackBar.gTrackBar
    Friend WithEvents trackDMX_02 As gTrackBar.gTrackBar
    ''' <summary>
    ''' Twelve track bars, numbered 01 to 12, are declared for the DMX panel, apart from
    ''' GTrackBar16.
    ''' </summary>
    Friend WithEvents trackDMX_01 As gTrackBar.gTrackBar
    Friend WithEvents timer50MS As System.Windows.Forms.Timer
    Friend WithEvents panelMAP As System.Windows.Forms.Panel
    Friend WithEvents RadTileElement3 As Telerik.WinControls.UI.RadTileElement
    Friend WithEvents radTile_DOWNLOADS As Telerik.WinControls.UI.RadTileElement
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents panelRemoter As System.Windows.Forms.Panel
    Friend WithEvents panel_Display_SEG As System.Windows.Forms.Panel
    Friend WithEvents panelDisplay_Char4 As System.Windows.Forms.Panel
    Friend WithEvents panelDisplay_Char3 As System.Windows.Forms.Panel
    Friend WithEvents panelDisplay_Char2 As System.Windows.Forms.Panel
    Friend WithEvents panelDisplay_Char1 As System.Windows.Forms.Panel
    Friend WithEvents panel_Display_LCD As System.Windows.Forms.Panel
    ''' <summary>
    ''' RadProgressBar fills in proportion to its Value1 within its Minimum to Maximum range.
    ''' </summary>
    Friend WithEvents pgbScansione As Telerik.WinControls.UI.RadProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The TableLayoutPanel arranges its child controls, such as the MENU and ENTER buttons, in a
    ''' grid of rows and columns.
    ''' </summary>
    Friend WithEvents layoutTasti As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnMENU As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnENTER As Telerik.WinControls.UI.RadButton
End Class
