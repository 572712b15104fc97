' The form behavior vbLauncher installs through InitializeFormBehavior.
Public Class MyFormBehavior
    Inherits Telerik.WinControls.UI.RadFormBehavior

    Public Sub New(form As Telerik.WinControls.UI.RadForm, shouldCreateChildren As Boolean)
        MyBase.New(form, shouldCreateChildren)
    End Sub
End Class
