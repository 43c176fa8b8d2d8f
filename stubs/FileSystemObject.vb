' Stand-in for the COM component Scripting.FileSystemObject: the members the forms call, on the
' folders of this machine that Drives maps the Windows paths to.
<System.Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
Public Class FileSystemObject

    Public Function FolderExists(ByVal folderSpec As String) As Boolean
        Return Directory.Exists(MapPath(folderSpec))
    End Function

    Public Function CreateFolder(ByVal folderSpec As String) As DirectoryInfo
        Return Directory.CreateDirectory(MapPath(folderSpec))
    End Function

    Public Function FileExists(ByVal fileSpec As String) As Boolean
        Return File.Exists(MapPath(fileSpec))
    End Function
End Class
