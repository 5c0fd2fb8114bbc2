' Declares the controls of an on-screen keyboard form: buttons for letters, the digits 0 to 9,
' space, comma and dot, plus back-delete, caps, forward and backward buttons and a label for the
' typed result. The constructor sets up the form, and Dispose releases the components container.
' Option Strict Off allows implicit narrowing conversions in this class.
Option Strict Off
Option Explicit On 

Partial Public Class frm_keybd
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because these fields are WithEvents, Handles clauses can attach to them, and assigning a new
    ''' button moves those handlers to it. Friend lets any code in the assembly reach them. Each
    ''' field is Nothing until it is assigned.
    ''' </summary>
    Friend WithEvents cmd_Q As System.Windows.Forms.Button
    Friend WithEvents cmd_E As System.Windows.Forms.Button
    Friend WithEvents cmd_R As System.Windows.Forms.Button
    Friend WithEvents cmd_T As System.Windows.Forms.Button
    Friend WithEvents cmd_Y As System.Windows.Forms.Button
    Friend WithEvents cmd_I As System.Windows.Forms.Button
    Friend WithEvents cmd_O As System.Windows.Forms.Button
    Friend WithEvents cmd_P As System.Windows.Forms.Button
    Friend WithEvents cmd_K As System.Windows.Forms.Button
    Friend WithEvents cmd_J As System.Windows.Forms.Button
    Friend WithEvents cmd_H As System.Windows.Forms.Button
    Friend WithEvents cmd_G As System.Windows.Forms.Button
    Friend WithEvents cmd_F As System.Windows.Forms.Button
    Friend WithEvents cmd_D As System.Windows.Forms.Button
    Friend WithEvents cmd_S As System.Windows.Forms.Button
    Friend WithEvents cmd_A As System.Windows.Forms.Button
    Friend WithEvents cmd_U As System.Windows.Forms.Button
    Friend WithEvents cmd_L As System.Windows.Forms.Button
    Friend WithEvents cmd_COMMA As System.Windows.Forms.Button
    Friend WithEvents cmd_M As System.Windows.Forms.Button
    Friend WithEvents cmd_N As System.Windows.Forms.Button
    Friend WithEvents cmd_B As System.Windows.Forms.Button
    Friend WithEvents cmd_V As System.Windows.Forms.Button
    Friend WithEvents cmd_C As System.Windows.Forms.Button
    Friend WithEvents cmd_X As System.Windows.Forms.Button
    Friend WithEvents cmd_Z As System.Windows.Forms.Button
    Friend WithEvents cmd_SPACE As System.Windows.Forms.Button
    Friend WithEvents cmd_7 As System.Windows.Forms.Button
    Friend WithEvents cmd_0 As System.Windows.Forms.Button
    Friend WithEvents cmd_9 As System.Windows.Forms.Button
    Friend WithEvents cmd_8 As System.Windows.Forms.Button
    Friend WithEvents cmd_6 As System.Windows.Forms.Button
    Friend WithEvents cmd_5 As System.Windows.Forms.Button
    Friend WithEvents cmd_4 As System.Windows.Forms.Button
    Friend WithEvents cmd_3 As System.Windows.Forms.Button
    Friend WithEvents cmd_2 As System.Windows.Forms.Button
    Friend WithEvents cmd_1 As System.Windows.Forms.Button
    Friend WithEvents cmd_DOT As System.Windows.Forms.Button
    Friend WithEvents cmd_BACKDEL As System.Windows.Forms.Button
    Friend WithEvents cms_caps As System.Windows.Forms.Button
    Friend WithEvents lbl_resultstr As System.Windows.Forms.Label
    Friend WithEvents cmd_fwd As System.Windows.Forms.Button
    Friend WithEvents cmd_bkwd As System.Windows.Forms.Button

    ''' <summary>
    ''' This stays Nothing unless something assigns it, which is why Dispose checks it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

	''' <summary>
	''' A class-level Dim is Private, so only this form sees this Short, and each new form instance
	''' starts it at 0.
	''' </summary>
	Dim cus As Short = 0

    ''' <summary>
    ''' The base Form constructor runs first, then InitializeComponent, so the controls are set up
    ''' before the caller gets the form.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call, not from finalization, when
        ' managed objects may already be gone.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs whether or not disposing is true, so the base Form always releases its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
