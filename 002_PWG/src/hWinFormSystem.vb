Namespace Global.hWinFormSystem

  Public Class hIcons

    ''' <summary>
    ''' The icon of the running program's file, or the given icon where that gives none.
    ''' </summary>
    Public Shared Function GetApplicationIcon(DefaultIcon As Icon) As Icon
      Dim AppIcon As Icon = Icon.ExtractAssociatedIcon(Application.ExecutablePath)
      If AppIcon Is Nothing Then Return DefaultIcon
      Return AppIcon
    End Function

  End Class

  Public Module hFileSystem

    ''' <summary>
    ''' Sets (or with SetLink False removes) a Start Menu link to the running program, in the
    ''' programs folder's sub-folder LazyCat. An existing link is rewritten only with Overwrite.
    ''' </summary>
    Public Sub SetStartMenuLinkLazyCat(SetLink As Boolean, Overwrite As Boolean)
      Dim WSH As Object = CreateObject("WScript.Shell")
      Dim Folder As String = IO.Path.Combine(WSH.SpecialFolders("Programs"), "LazyCat")
      Dim LinkPath As String = IO.Path.Combine(Folder, Application.ProductName & ".lnk")

      If Not SetLink Then
        If IO.File.Exists(LinkPath) Then IO.File.Delete(LinkPath)
        Exit Sub
      End If
      If IO.File.Exists(LinkPath) AndAlso Not Overwrite Then Exit Sub

      IO.Directory.CreateDirectory(Folder)
      Dim Link As Object = WSH.CreateShortcut(LinkPath)
      Link.TargetPath = Application.ExecutablePath
      Link.Save()
    End Sub

  End Module

End Namespace
