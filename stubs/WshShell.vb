' Stand-in for COM's WScript.Shell (Windows Script Host), which this machine does not have. Under Mono,
' CreateObject("WScript.Shell") makes this class by its ProgId; on Windows the real one answers.
' It holds only the members that hWinFormSystem.hFileSystem calls.
<ComVisible(True), ProgId("WScript.Shell")>
Public Class WshShell

  ''' <summary>
  ''' A folder of this machine's for the special folder's name, under the user's local application data.
  ''' </summary>
  Public Function SpecialFolders(Name As String) As String
    Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "WScript.Shell", Name)
  End Function

  Public Function CreateShortcut(PathName As String) As WshShortcut
    Return New WshShortcut(PathName)
  End Function

End Class

''' <summary>
''' The link file is plain text that names its target.
''' </summary>
Public Class WshShortcut
  Private ReadOnly PathName As String
  Public Property TargetPath As String = String.Empty

  Public Sub New(PathName As String)
    Me.PathName = PathName
  End Sub

  Public Sub Save()
    File.WriteAllText(PathName, TargetPath)
  End Sub
End Class
