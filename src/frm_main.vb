Partial Public Class frm_main
    Inherits System.Windows.Forms.Form
#Region "Window Controls"
#End Region
End Class
