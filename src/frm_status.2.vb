Option Strict Off
Option Explicit On

Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Management
Imports System.ComponentModel.Design
Imports System.ComponentModel


Partial Public Class frm_status
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region
End Class
