Option Strict On

Partial Public Class frmPocketUAELauncher
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
