Partial Public Class frmQuery
   Inherits System.Windows.Forms.Form

End Class
