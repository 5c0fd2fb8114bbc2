Imports System.Math
Imports ChartDirector
Imports System.Drawing.Printing


Partial Public Class frm_status
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
