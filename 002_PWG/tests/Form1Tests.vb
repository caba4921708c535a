Imports hWinFormSystem

Public Class Form1Tests

  ''' <summary>
  ''' Shows the form before returning it, so its Load handling has run before any test looks at its
  ''' controls.
  ''' </summary>
  Private Shared Function Shown() As Form1
    Dim F As New Form1
    F.Show()
    Return F
  End Function

  ''' <summary>
  ''' Drives the form as a user would: checking the set's radio button, then clicking Generate, then
  ''' reading the result box.
  ''' </summary>
  Private Shared Function Generate(F As Form1, SetUI As RadioButton) As String
    SetUI.Checked = True
    F.GenerateUI.PerformClick()
    Return F.PWResultUI.Text
  End Function

  ''' <summary>
  ''' The code points of a password, a surrogate pair counting as one.
  ''' </summary>
  Private Shared Function CodePoints(PW As String) As List(Of Integer)
    Dim Res As New List(Of Integer)
    For I As Integer = 0 To PW.Length - 1
      ' The high surrogate's ConvertToUtf32 call already read the whole pair, so the low half is
      ' skipped; "a" plus U+1F600 has three chars but gives two code points.
      If Char.IsLowSurrogate(PW(I)) Then Continue For
      Res.Add(Char.ConvertToUtf32(PW, I))
    Next
    Return Res
  End Function

  <Fact>
  Public Sub LoadSetsTitleInfoAndStartMenuLink()
    Dim Shell As Object = CreateObject("WScript.Shell")
    Dim LazyCat As String = Path.Combine(Shell.SpecialFolders("Programs"), "LazyCat")
    ' Looks only for links in the LazyCat folder whose file text equals this program's path, and
    ' gives an empty array while the folder does not exist.
    Dim Links As Func(Of String()) = Function() If(Directory.Exists(LazyCat), Directory.GetFiles(LazyCat, "*.lnk").Where(Function(L) File.ReadAllText(L) = Application.ExecutablePath).ToArray, {})
    ' Removes any link first, so the later Single check proves that loading the form made one.
    SetStartMenuLinkLazyCat(False, False)
    Assert.Empty(Links())

    Using F As Form1 = Shown()
      Assert.Equal("PWG", F.Text)
      Assert.EndsWith(vbCrLf & "Release build: 2026-09-08", F.AppInfoUI.Text)
    End Using
    Dim Link As String = Assert.Single(Links())

    ' Marks the link with other text, so a rewrite can be told apart from a link left untouched.
    File.WriteAllText(Link, "old")
    SetStartMenuLinkLazyCat(True, False)
    Assert.Equal("old", File.ReadAllText(Link))
    SetStartMenuLinkLazyCat(True, True)
    Assert.Equal(Application.ExecutablePath, File.ReadAllText(Link))
    SetStartMenuLinkLazyCat(False, True)
    Assert.False(File.Exists(Link))
    ' Puts the link back for later runs.
    SetStartMenuLinkLazyCat(True, True)
  End Sub

  <Fact>
  Public Sub GenerateDrawsFromTheChosenSet()
    Using F As Form1 = Shown()
      ' Each predicate is the range its set may draw from: ASCII digits, printable ASCII without
      ' space (0x21 to 0x7E), and a range above U+FFFF whose members are surrogate pairs.
      Dim Sets As New Dictionary(Of RadioButton, Func(Of Integer, Boolean)) From {
        {F.ASCIIDigitUI, Function(CP) CP >= AscW("0") AndAlso CP <= AscW("9")},
        {F.ASCIIAllUI, Function(CP) CP > AscW(" ") AndAlso CP < &H7F},
        {F.PictUI, Function(CP) CP >= &H1F600 AndAlso CP <= &H1F644}}
      For Each S As KeyValuePair(Of RadioButton, Func(Of Integer, Boolean)) In Sets
        Dim CPs As List(Of Integer) = CodePoints(Generate(F, S.Key))
        ' The count is in code points, not chars, so the pictogram set is measured the same way as
        ' the ASCII sets.
        Assert.InRange(CPs.Count, CInt(F.MinUI.Value), CInt(F.MaxUI.Value))
        Assert.All(CPs, Sub(CP) Assert.True(S.Value(CP)))
      Next
    End Using
  End Sub

  <Fact>
  Public Sub GUIDGivesOneGUIDInTenForms()
    Using F As Form1 = Shown()
      Generate(F, F.GUIDUI)
      Dim Lines() As String = F.PWResultUI.Lines
      Assert.Equal(10, Lines.Length)
      ' Distinct over the parsed values leaves one item only when all ten lines are forms of the
      ' same GUID.
      Assert.Single(Lines.Select(Function(L) Guid.Parse(L)).Distinct())
    End Using
  End Sub

  <Fact>
  Public Sub MultiplePWGivesANameAndPasswordALine()
    Using F As Form1 = Shown()
      F.MultiplePWUI.Checked = True
      ' The blank line should be dropped, and the leading tab and old password after Carol's name
      ' should be cut away.
      F.PWResultUI.Text = "Bob" & vbCrLf & vbCrLf & vbTab & "Carol" & vbTab & "old"
      Generate(F, F.ASCIIDigitUI)
      Dim Lines() As String = F.PWResultUI.Lines
      Assert.Equal(2, Lines.Length)
      Assert.Matches("^Bob\t[0-9]{20,25}$", Lines(0))
      Assert.Matches("^Carol\t[0-9]{20,25}$", Lines(1))

      F.ClearUI.PerformClick()
      Assert.Equal("", F.PWResultUI.Text)
      ' With the list cleared and the multiple mode still on, the name Alice is used.
      Assert.Matches("^Alice\t[0-9]{20,25}$", Generate(F, F.ASCIIDigitUI))
    End Using
  End Sub

  <Fact>
  Public Sub UpperLowerAlternates()
    Using F As Form1 = Shown()
      ' Mixed case first becomes all upper case, and after that each click flips between upper and
      ' lower case.
      F.PWResultUI.Text = "aB"
      F.UpperLowerUI.PerformClick()
      Assert.Equal("AB", F.PWResultUI.Text)
      F.UpperLowerUI.PerformClick()
      Assert.Equal("ab", F.PWResultUI.Text)
      F.UpperLowerUI.PerformClick()
      Assert.Equal("AB", F.PWResultUI.Text)
    End Using
  End Sub

  <Fact>
  Public Sub FontTogglesSwitchFixedWidthAndDoubleSize()
    Using F As Form1 = Shown()
      Dim Org As Font = F.PWResultUI.Font
      F.ToggleFontUI.PerformClick()
      Assert.Equal("Consolas", F.PWResultUI.Font.OriginalFontName)
      F.ToggleFontSizeUI.PerformClick()
      ' Compares to two decimal places.
      Assert.Equal(Org.SizeInPoints * 2, F.PWResultUI.Font.SizeInPoints, 2)
      F.ToggleFontUI.PerformClick()
      F.ToggleFontSizeUI.PerformClick()
      Assert.Equal(Org.OriginalFontName, F.PWResultUI.Font.OriginalFontName)
      Assert.Equal(Org.SizeInPoints, F.PWResultUI.Font.SizeInPoints, 2)
    End Using
  End Sub

  <Fact>
  Public Sub ListCharBaseShowsTheActiveSetTenALine()
    Using F As Form1 = Shown()
      F.ASCIIDigitUI.Checked = True
      F.ListBaseUI.PerformClick()
      ' Single also asserts that exactly one list window is open.
      Dim List As Form2 = Application.OpenForms.OfType(Of Form2).Single
      Assert.Equal("10 chars in list.", List.Text)
      Assert.Equal("0" & vbTab & "1" & vbTab & "2" & vbTab & "3" & vbTab & "4" & vbTab & "5" & vbTab & "6" & vbTab & "7" & vbTab & "8" & vbTab & "9", List.CharListUI.Text)

      F.ASCIILetterDigitUI.Checked = True
      F.ListBaseUI.PerformClick()
      ' A second click reuses the open window instead of opening another.
      Assert.Same(List, Application.OpenForms.OfType(Of Form2).Single)
      Dim Lines() As String = List.CharListUI.Lines
      Assert.Equal("62 chars in list.", List.Text)
      ' 62 chars at ten a line give six full lines and a seventh with 2 chars.
      Assert.Equal(7, Lines.Length)
      Assert.Equal("0123456789", Lines(0).Replace(vbTab, ""))
      Assert.Equal(2, Lines(6).Split(CChar(vbTab)).Length)
      List.Close()
    End Using
  End Sub

  <Fact>
  Public Sub MinAndMaxPushEachOtherWithinTheirRanges()
    Using F As Form1 = Shown()
      ' Min 25 pushes Max to 30 and Max 10 pulls Min to 5; at the ends, Min 253 gives Max 256
      ' instead of 258 and Max 2 gives Min 1 instead of -3.
      F.MinUI.Value = 25
      Assert.Equal(30D, F.MaxUI.Value)
      F.MaxUI.Value = 10
      Assert.Equal(5D, F.MinUI.Value)
      F.MinUI.Value = 253
      Assert.Equal(256D, F.MaxUI.Value)
      F.MaxUI.Value = 2
      Assert.Equal(1D, F.MinUI.Value)
    End Using
  End Sub

  <Fact>
  Public Sub DoubleClickSelectsAllText()
    Using F As Form1 = Shown()
      F.PWResultUI.Text = "alpha beta gamma"
      F.PWResultUI.Select(6, 4)
      ' OnDoubleClick is protected, so it is called through reflection to raise DoubleClick
      ' without a mouse.
      GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(F.PWResultUI, {EventArgs.Empty})
      Assert.Equal("alpha beta gamma", F.PWResultUI.SelectedText)
    End Using
  End Sub

End Class
