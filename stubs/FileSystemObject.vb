' Stand-in for Scripting.FileSystemObject, the Windows Scripting Runtime's COM object, which is not
' to be had here. CreateObject("Scripting.FileSystemObject") finds this class by its ProgId. It
' holds only the members the program calls, and does their work with System.IO.
<System.Runtime.InteropServices.ProgId("Scripting.FileSystemObject")> _
Public Class FileSystemObject

    ''' <summary>
    ''' Throws for a file that is not there, as the COM object does.
    ''' </summary>
    Public Function GetFile(ByVal FilePath As String) As ScriptingFile
        If Not IO.File.Exists(FilePath) Then Throw New IO.FileNotFoundException("File not found", FilePath)
        Return New ScriptingFile(New IO.FileInfo(FilePath))
    End Function

End Class

''' <summary>
''' The File object that FileSystemObject.GetFile returns.
''' </summary>
Public Class ScriptingFile
    Private ReadOnly info As IO.FileInfo

    Friend Sub New(ByVal info As IO.FileInfo)
        Me.info = info
    End Sub

    Public ReadOnly Property Path() As String
        Get
            Return info.FullName
        End Get
    End Property

    Public ReadOnly Property Size() As Long
        Get
            Return info.Length
        End Get
    End Property

    Public ReadOnly Property DateCreated() As Date
        Get
            Return info.CreationTime
        End Get
    End Property

    Public ReadOnly Property DateLastAccessed() As Date
        Get
            Return info.LastAccessTime
        End Get
    End Property

    Public ReadOnly Property DateLastModified() As Date
        Get
            Return info.LastWriteTime
        End Get
    End Property

    ''' <summary>
    ''' The bit sum of read-only (1), hidden (2), system (4) and archive (32); 0 when none is set.
    ''' </summary>
    Public ReadOnly Property Attributes() As Integer
        Get
            Return info.Attributes And (IO.FileAttributes.ReadOnly Or IO.FileAttributes.Hidden Or IO.FileAttributes.System Or IO.FileAttributes.Archive)
        End Get
    End Property

End Class
