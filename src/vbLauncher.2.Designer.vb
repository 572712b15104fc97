Partial Class vbLauncher
    Inherits Telerik.WinControls.UI.RadForm

    Friend WithEvents btnMENO As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnPIU As Telerik.WinControls.UI.RadButton
    Friend WithEvents radAlert As Telerik.WinControls.UI.RadDesktopAlert
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblFIX_Brand As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblFIX_PID As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblFIX_Name As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnLINK_Web As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnLINK_Man As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblFIX_Channel As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblFIX_Version As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RadThemeManager1 As Telerik.WinControls.RadThemeManager
    Friend WithEvents lblFIX_ID As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbFIX_List As System.Windows.Forms.ComboBox
    Private WithEvents btnSCAN As Telerik.WinControls.UI.RadButton
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblTrack_11 As System.Windows.Forms.Label
    Friend WithEvents lblTrack_10 As System.Windows.Forms.Label
    Friend WithEvents lblTrack_09 As System.Windows.Forms.Label
    Friend WithEvents lblTrack_08 As System.Windows.Forms.Label
    Friend WithEvents lblTrack_07 As System.Windows.Forms.Label
    Friend WithEvents lblTrack_06 As System.Windows.Forms.Label
    Friend WithEvents lblTrack_05 As System.Windows.Forms.Label
    Friend WithEvents lblTrack_04 As System.Windows.Forms.Label
    Friend WithEvents lblTrack_03 As System.Windows.Forms.Label
    Friend WithEvents lblTrack_02 As System.Windows.Forms.Label
    Friend WithEvents lblTrack_01 As System.Windows.Forms.Label
    Friend WithEvents lblTrack_12 As System.Windows.Forms.Label
    Friend WithEvents radHScroll As Telerik.WinControls.UI.RadHScrollBar
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents toolTip_FIX As System.Windows.Forms.ToolTip
    Friend WithEvents panelLINK_DEL As System.Windows.Forms.Panel
    Friend WithEvents panelLINK_DMX As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pictLink_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pictLink_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pictLink_3 As System.Windows.Forms.PictureBox
    Public WithEvents lblVersione As System.Windows.Forms.Label
    Friend WithEvents listModality As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents layoutLINKS As System.Windows.Forms.TableLayoutPanel

    Public Enum AFR_EXG_Data_FLG_Bit As Integer
        AFR_EXG_free_01 = 0
        AFR_EXG_free_02 = 1
        AFR_EXG_free_03 = 2
        AFR_EXG_free_04 = 3
        AFR_EXG_free_05 = 4
        AFR_EXG_free_06 = 5
        AFR_EXG_free_07 = 6
        AFR_EXG_free_08 = 7
    End Enum

    Public Enum AFR_FLAG_Bit As Integer
        AFR_FLAG_show_fix = 0
        AFR_FLAG_free_02 = 1
        AFR_FLAG_free_03 = 2
        AFR_FLAG_free_04 = 3
        AFR_FLAG_free_05 = 4
        AFR_FLAG_free_06 = 5
        AFR_FLAG_free_07 = 6
        AFR_FLAG_free_08 = 7
    End Enum

    Public Enum AFR_OFFSET As Integer
        AFR_START = 0
        AFR_TYPE = 1
        AFR_L_NBYTE = 2
        AFR_H_NBYTE = 3
        AFR_L_FIX_ID = 4
        AFR_H_FIX_ID = 5
        AFR_L_VERSION = 6
        AFR_H_VERSION = 7
        AFR_FIX_TASTI = 8
        AFR_FLAG = 9
        AFR_EXG_DATA_OFF = 10
        AFR_EXG_DATA_LEN = 11
        AFR_EXG_DATA_TYP = 12
        AFR_EXG_DATA_FLG = 13
        AFR_EXG_DATA_BUF = 14
    End Enum

    Public Enum AFS_FLAG_Bit As Integer
        AFS_FLAG_free_01 = 0
        AFS_FLAG_free_02 = 1
        AFS_FLAG_free_03 = 2
        AFS_FLAG_free_04 = 3
        AFS_FLAG_free_05 = 4
        AFS_FLAG_free_06 = 5
        AFS_FLAG_free_07 = 6
        AFS_FLAG_free_08 = 7
    End Enum

    Public Enum AFS_OFFSET As Integer
        AFS_START = 0
        AFS_TYPE = 1
        AFS_L_NBYTE = 2
        AFS_H_NBYTE = 3
        AFS_L_FIX_ID = 4
        AFS_H_FIX_ID = 5
        AFS_L_VERSION = 6
        AFS_H_VERSION = 7
        AFS_FIX_DELAY = 8
        AFS_FLAG = 9
        AFS_L_CHECK = 10
        AFS_H_CHECK = 11
    End Enum

    Public Enum ATR_EXG_Data_FLG_Bit As Integer
        ATR_EXG_free_01 = 0
        ATR_EXG_free_02 = 1
        ATR_EXG_free_03 = 2
        ATR_EXG_free_04 = 3
        ATR_EXG_free_05 = 4
        ATR_EXG_free_06 = 5
        ATR_EXG_free_07 = 6
        ATR_EXG_free_08 = 7
    End Enum

    Public Enum ATR_FLAG_Bit As Integer
        ATR_FLAG_display_type = 0
        ATR_FLAG_display_refresh = 1
        ATR_FLAG_free_03 = 2
        ATR_FLAG_free_04 = 3
        ATR_FLAG_free_05 = 4
        ATR_FLAG_free_06 = 5
        ATR_FLAG_free_07 = 6
        ATR_FLAG_free_08 = 7
    End Enum

    Public Enum ATR_OFFSET As Integer
        ATR_RESET = 0
        ATR_START = 1
        ATR_TYPE = 2
        ATR_L_NBYTE = 3
        ATR_H_NBYTE = 4
        ATR_L_FIX_ID = 5
        ATR_H_FIX_ID = 6
        ATR_L_PRODUCT = 7
        ATR_H_PRODUCT = 8
        ATR_L_VERSION = 9
        ATR_H_VERSION = 10
        ATR_L_DMX = 11
        ATR_H_DMX = 12
        ATR_FLAG = 13
        ATR_EXG_DATA_OFF = 14
        ATR_EXG_DATA_LEN = 15
        ATR_EXG_DATA_TYP = 16
        ATR_EXG_DATA_FLG = 17
        ATR_EXG_DATA_BUF = 18
    End Enum

    Public Enum ATS_FLAG_Bit As Integer
        ATS_FLAG_free_01 = 0
        ATS_FLAG_free_02 = 1
        ATS_FLAG_free_03 = 2
        ATS_FLAG_free_04 = 3
        ATS_FLAG_free_05 = 4
        ATS_FLAG_free_06 = 5
        ATS_FLAG_free_07 = 6
        ATS_FLAG_free_08 = 7
    End Enum

    Public Enum ATS_OFFSET As Integer
        ATS_RESET = 0
        ATS_START = 1
        ATS_TYPE = 2
        ATS_L_NBYTE = 3
        ATS_H_NBYTE = 4
        ATS_L_FIX_ID = 5
        ATS_H_FIX_ID = 6
        ATS_L_PRODUCT = 7
        ATS_H_PRODUCT = 8
        ATS_L_VERSION = 9
        ATS_H_VERSION = 10
        ATS_FLAG = 11
        ATS_L_CHECK = 12
        ATS_H_CHECK = 13
    End Enum

    Public Structure CIFRA_DISPLAY
        Public Dimensione As Integer
        Public Inclinazione As Integer
        Public Larghezza As Integer
        Public Altezza As Integer
        Public x_start As Integer
        Public o_delta As Integer
        Public v_delta As Integer
        Public seg_len As Integer
    End Structure
End Class
