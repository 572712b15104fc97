Partial Public Class vbLauncher
    Inherits Telerik.WinControls.UI.RadForm

End Class
