' Stand-in for WMI (System.Management), which Windows serves and Mono does not implement.
' Only what the program calls: the class Win32_LogicalDisk lists the drives the program names,
' "C:" and "D:", each with the real free bytes of the file system that holds the folder of that
' name in the working folder (where the program keeps C:/VALSAFEN and D:/VALSAFEN), or of the
' working folder itself while that folder does not exist yet.
Imports System.Collections.Generic
Imports System.IO

Namespace System.Management

    Public Class ManagementClass
        Private ReadOnly className As String

        Public Sub New(ByVal path As String)
            className = path
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Dim disks As New List(Of ManagementObject)
            If className = "Win32_LogicalDisk" Then
                For Each drive As String In New String() {"C:", "D:"}
                    Dim disk As New ManagementObject
                    disk.Properties("Name") = drive
                    disk.Properties("FreeSpace") = FreeBytes(drive)
                    disks.Add(disk)
                Next
            End If
            Return New ManagementObjectCollection(disks)
        End Function

        Private Shared Function FreeBytes(ByVal folder As String) As ULong
            Dim full As String = Path.GetFullPath(If(Directory.Exists(folder), folder, "."))
            Dim best As DriveInfo = Nothing
            For Each d As DriveInfo In DriveInfo.GetDrives()
                Dim root As String = d.RootDirectory.FullName
                If full.StartsWith(root) AndAlso (best Is Nothing OrElse root.Length > best.RootDirectory.FullName.Length) Then best = d
            Next
            Return CULng(best.AvailableFreeSpace)
        End Function
    End Class

    Public Class ManagementObject
        Friend ReadOnly Properties As New Dictionary(Of String, Object)

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return Properties(propertyName)
            End Get
        End Property
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable

        Private ReadOnly items As List(Of ManagementObject)

        Friend Sub New(ByVal items As List(Of ManagementObject))
            Me.items = items
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return items.GetEnumerator()
        End Function
    End Class

End Namespace

Namespace System.Management.Instrumentation

    ''' <summary>Built for Component1 only; it installs nothing.</summary>
    Public Class ManagementInstaller
        Inherits System.Configuration.Install.Installer
    End Class

End Namespace
