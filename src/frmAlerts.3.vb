Partial Public Class frmAlerts
    Inherits System.Windows.Forms.Form

End Class
