''' <summary>
''' Holds one ManagementInstaller, created in InitializeComponent by either constructor; the
''' container overload also adds the component to the given container so it is disposed with it.
''' </summary>
Public Class Component1
    Inherits System.ComponentModel.Component

    Friend WithEvents ManagementInstaller1 As System.Management.Instrumentation.ManagementInstaller

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Component overrides dispose to clean up component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer container is released only when disposing is True, which skips it on the
        ' finalizer path.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ManagementInstaller1 = New System.Management.Instrumentation.ManagementInstaller

    End Sub

End Class
