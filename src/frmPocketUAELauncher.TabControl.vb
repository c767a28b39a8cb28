' Holds the form's tab control, declared WithEvents so methods can handle its events through
' Handles clauses.
Partial Public Class frmPocketUAELauncher
    Inherits System.Windows.Forms.Form

    Private WithEvents tabUAE As System.Windows.Forms.TabControl

End Class
