Option Strict Off
Option Explicit On

Imports ChartDirector
Imports System.Math
Partial Public Class frm_analysis1
    Inherits System.Windows.Forms.Form
End Class
