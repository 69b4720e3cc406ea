' Stands in for a USB stick, for the program's backup (Admin, "Respaldo USB"): Mono on Linux reports no
' drive as removable, and My.Computer.FileSystem (Microsoft.VisualBasic.MyServices.FileSystemProxy) cannot
' be inherited. So the program's My.Computer gets this FileSystem, with the members the program calls
' handed to Microsoft.VisualBasic.FileIO.FileSystem, and Drives lists the real drives plus one removable
' drive for each folder named in the environment variable GYM_USB (folders separated by ":"), a plugged-in
' stick whose root is the folder. DriveInfo stands in for System.IO.DriveInfo: the members the program reads.
Imports System.Collections.ObjectModel
Imports System.IO
Imports Real = Microsoft.VisualBasic.FileIO.FileSystem

Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As New FileSystemProxy
    End Class

    Friend Class FileSystemProxy
        Public ReadOnly Property Drives As ReadOnlyCollection(Of DriveInfo)
            Get
                Dim l As New List(Of DriveInfo)
                For Each d In Real.Drives
                    l.Add(New DriveInfo(d.Name, d.DriveType, d))
                Next
                For Each f In If(Environment.GetEnvironmentVariable("GYM_USB"), "").Split({Path.PathSeparator}, StringSplitOptions.RemoveEmptyEntries)
                    Dim raiz = Path.GetFullPath(f).TrimEnd("/"c) & "/"
                    ' Its space is that of the real drive holding the folder (the longest mount point it starts with).
                    l.Add(New DriveInfo(raiz, DriveType.Removable, Real.Drives.Where(Function(d) raiz.StartsWith(d.Name)).OrderBy(Function(d) d.Name.Length).Last()))
                Next
                Return l.AsReadOnly()
            End Get
        End Property

        Public Sub CopyFile(sourceFileName As String, destinationFileName As String, showUI As FileIO.UIOption, onUserCancel As FileIO.UICancelOption)
            Real.CopyFile(sourceFileName, destinationFileName, showUI, onUserCancel)
        End Sub

        Public Sub CreateDirectory(directory As String)
            Real.CreateDirectory(directory)
        End Sub

        Public Function OpenTextFileWriter(file As String, append As Boolean) As StreamWriter
            Return Real.OpenTextFileWriter(file, append)
        End Function

        Public Function ReadAllText(file As String) As String
            Return Real.ReadAllText(file)
        End Function
    End Class

End Namespace

Namespace Global.System.IO

    Public NotInheritable Class DriveInfo
        Private ReadOnly raiz As String, disco As Object

        Friend Sub New(raiz As String, tipo As DriveType, disco As Object)
            Me.raiz = raiz : DriveType = tipo : Me.disco = disco
        End Sub

        Public ReadOnly Property DriveType As DriveType

        Public ReadOnly Property RootDirectory As DirectoryInfo
            Get
                Return New DirectoryInfo(raiz)
            End Get
        End Property

        Public ReadOnly Property IsReady As Boolean
            Get
                Return Directory.Exists(raiz)
            End Get
        End Property

        Public ReadOnly Property VolumeLabel As String
            Get
                Return RootDirectory.Name
            End Get
        End Property

        Public ReadOnly Property TotalFreeSpace As Long
            Get
                Return disco.TotalFreeSpace
            End Get
        End Property
    End Class

End Namespace
