' Generates random passwords from a chosen character pool and shows, copies, saves or lists them
' in a Windows Forms window. On load, InitChars fills fixed lists of one-code-point strings.
' GetActiveChars picks one of those lists by the checked option, and GetPW draws a length and then
' each character through GetRandomUInt32, which uses a cryptographic generator. An empty pool
' stands for the GUID option and yields GetGUID's text instead. In multiple mode, names are read
' from the first column of the result box and each name gets its own password.
Imports hWinFormControls.TextBox
Imports hWinFormSystem


Public Class Form1

  ''' <summary>
  ''' Filled once by InitChars and handed out by reference from GetActiveChars. GetPW and
  ''' ListBaseUI_Click only read them, so the lists stay the same for the form's lifetime.
  ''' </summary>
  Private ReadOnly CharsUniAll As New List(Of String)
  Private ReadOnly CharsUniNoCJKPict As New List(Of String)
  Private ReadOnly CharsUniLetterDigit As New List(Of String)
  Private ReadOnly CharsUniSymbols As New List(Of String)
  Private ReadOnly CharsASCIIAll As New List(Of String)
  Private ReadOnly CharsASCIILetterDigit As New List(Of String)
  Private ReadOnly CharsASCIIDigit As New List(Of String)
  Private ReadOnly CharsHieroglyphs As New List(Of String)
  Private ReadOnly CharsRunes As New List(Of String)
  Private ReadOnly CharsPicts As New List(Of String)

  ''' <summary>
  ''' Fonts captured at load. SetFonts always rebuilds from these, so repeated toggles never
  ''' compound a size change.
  ''' </summary>
  Private OrgFontTextBox As Font
  Private OrgFontButton As Font
  Private FixWidthFont As Boolean = False
  Private FontSizeBig As Boolean = False

  Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ' Keeps the window from shrinking below its designed size.
    MinimumSize = Size
    TBs_SetDoubleClickSelectAll(Me, Nothing)

    ' Must be stored before SetFonts runs at the end of this method, because SetFonts reads both
    ' fields.
    OrgFontTextBox = PWResultUI.Font
    OrgFontButton = ToggleFontUI.Font

    Text = "PWG"
    AppInfoUI.Text &= vbCrLf & "Release build: 2026-09-08"

    Icon = hIcons.GetApplicationIcon(Icon)

    SetStartMenuLinkLazyCat(True, True)
    ' Scans several hundred thousand code points more than once, so the form appears only after
    ' these lists are built.
    InitChars()
    SetFonts()
  End Sub

  Private Sub InitChars()

    'Unicode LetterDigitSymbols
    For I As Integer = &H0 To &HD7FF
      ' Each pair of loops skips &HD800 through &HF8FF; that block contains the surrogate values,
      ' which Char.ConvertFromUtf32 rejects with an exception.
      Dim C As String = Char.ConvertFromUtf32(I)
      If IsLDS(C) Then CharsUniAll.Add(C)
    Next
    For I As Integer = &HF900 To &H3347F
      Dim C As String = Char.ConvertFromUtf32(I)
      If IsLDS(C) Then CharsUniAll.Add(C)
    Next

    For I As Integer = &H0 To &HD7FF
      Dim C As String = Char.ConvertFromUtf32(I)
      If Not IsCJK(I) AndAlso IsLDS(C) Then CharsUniNoCJKPict.Add(C)
    Next
    For I As Integer = &HF900 To &H3347F
      Dim C As String = Char.ConvertFromUtf32(I)
      If Not IsCJK(I) AndAlso IsLDS(C) Then CharsUniNoCJKPict.Add(C)
    Next

    For I As Integer = &H0 To &HD7FF
      Dim C As String = Char.ConvertFromUtf32(I)
      ' The (string, index) overloads classify the whole code point, so the surrogate pairs
      ' produced above &HFFFF are judged as one character.
      If Char.IsLetterOrDigit(C, 0) OrElse Char.IsNumber(C, 0) Then CharsUniLetterDigit.Add(C)
    Next
    For I As Integer = &HF900 To &H3347F
      Dim C As String = Char.ConvertFromUtf32(I)
      If Char.IsLetterOrDigit(C, 0) OrElse Char.IsNumber(C, 0) Then CharsUniLetterDigit.Add(C)
    Next

    For I As Integer = &H0 To &HD7FF
      Dim C As String = Char.ConvertFromUtf32(I)
      If Char.IsSymbol(C, 0) Then CharsUniSymbols.Add(C)
    Next
    For I As Integer = &HF900 To &H3347F
      Dim C As String = Char.ConvertFromUtf32(I)
      If Char.IsSymbol(C, 0) Then CharsUniSymbols.Add(C)
    Next

    'Picts
    For I As Integer = &H1F600 To &H1F644
      Dim C As String = Char.ConvertFromUtf32(I)
      ' Only code points in this range whose category is Symbol are kept.
      If hGetCategory(C) = CatEnum.Symbol Then CharsPicts.Add(C)
    Next

    'ASCII
    For I As Integer = &H0 To &H7F
      Dim C As String = Char.ConvertFromUtf32(I)
      If IsLDS(C) Then CharsASCIIAll.Add(C)
    Next

    For I As Integer = &H0 To &H7F
      Dim C As String = Char.ConvertFromUtf32(I)
      If Char.IsLetterOrDigit(C) OrElse Char.IsNumber(C) Then CharsASCIILetterDigit.Add(C)
    Next

    For I As Integer = &H0 To &H7F
      Dim C As String = Char.ConvertFromUtf32(I)
      If Char.IsNumber(C) Then CharsASCIIDigit.Add(C)
    Next

    'Hieroglyphs
    For I As Integer = 77824 To 78895
      Dim C As String = Char.ConvertFromUtf32(I)
      ' Added without any category check, as are the runes below.
      CharsHieroglyphs.Add(C)
    Next

    'Runes
    For I As Integer = 5792 To 5872
      Dim C As String = Char.ConvertFromUtf32(I)
      CharsRunes.Add(C)
    Next

  End Sub

  ''' <summary>
  ''' Relies on the order of CatEnum: any category placed after Separator counts as a letter, digit
  ''' or symbol here.
  ''' </summary>
  Private Function IsLDS(C As String) As Boolean
    Return hGetCategory(C) > CatEnum.Separator
  End Function

  ''' <summary>
  ''' Takes the numeric code point rather than the string and tests fixed inclusive ranges. Its only
  ''' caller uses it to leave these code points out of CharsUniNoCJKPict.
  ''' </summary>
  Private Function IsCJK(C As Integer) As Boolean
    If C >= 13312 AndAlso C <= 19903 Then Return True
    If C >= 131072 AndAlso C <= 173791 Then Return True
    If C >= 173824 AndAlso C <= 177983 Then Return True
    If C >= 177984 AndAlso C <= 178207 Then Return True
    If C >= 178208 AndAlso C <= 183983 Then Return True
    If C >= 183984 AndAlso C <= 191471 Then Return True
    If C >= 196608 AndAlso C <= 201551 Then Return True
    If C >= 201552 AndAlso C <= 205743 Then Return True
    If C >= 19968 AndAlso C <= 40959 Then Return True
    Return False
  End Function

  ''' <summary>
  ''' The first checked option wins. A new empty list marks GUID mode for GetPW. Any other result is
  ''' one of the shared fields, which callers must not modify.
  ''' </summary>
  Private Function GetActiveChars() As List(Of String)

    If UniAllUI.Checked Then Return CharsUniAll
    If UniNoCJKPictUI.Checked Then Return CharsUniNoCJKPict
    If UniLetterDigitUI.Checked Then Return CharsUniLetterDigit
    If UniSymbolsUI.Checked Then Return CharsUniSymbols
    If ASCIIAllUI.Checked Then Return CharsASCIIAll
    If ASCIILetterDigitUI.Checked Then Return CharsASCIILetterDigit
    If ASCIIDigitUI.Checked Then Return CharsASCIIDigit
    If HieroglyphsUI.Checked Then Return CharsHieroglyphs
    If RunesUI.Checked Then Return CharsRunes
    If PictUI.Checked Then Return CharsPicts
    If GUIDUI.Checked Then Return New List(Of String) ' It's a hack to return GUID.
    Return Nothing
  End Function

  Private Function GetRandomUInt32(High As UInt32) As UInt32

    ' Created on the first call and reused by later calls on this form.
    Static RG As Security.Cryptography.RandomNumberGenerator = Security.Cryptography.RandomNumberGenerator.Create()

    Dim B(3) As Byte
    RG.GetBytes(B)

    ' Scales a 32-bit random value to the range 0..High by its fraction of 2^32, so even the
    ' maximum draw stays below High + 1; with High = 9, a draw of half of 2^32 gives 0.5 * 10 = 5.
    ' Decimal keeps the product from overflowing UInt32 arithmetic.
    Return CUInt(Decimal.Truncate((CDec(BitConverter.ToUInt32(B, 0)) / (CDec(UInt32.MaxValue) + 1)) * (CDec(High) + 1)))
  End Function

  ''' <summary>
  ''' The length is drawn first and each character is then drawn independently. With MinLength 8 and
  ''' MaxLength 12, the length is 8 plus a value from 0 to 4.
  ''' </summary>
  Private Function GetPW(ByVal CharList As List(Of String), MinLength As Integer, MaxLength As Integer) As String

    If CharList.Count = 0 Then Return GetGUID()
    If MinLength < 1 OrElse MaxLength < MinLength Then Throw New ArgumentException("Min must be larger than 0, max must be larger than min.")

    ' Doubled capacity leaves room for surrogate pairs, which take two UTF-16 units per entry.
    Dim SB As New Text.StringBuilder(MaxLength * 2)

    For I As Integer = 1 To MinLength + CInt(GetRandomUInt32(CUInt(MaxLength - MinLength)))
      ' A bound of Count - 1 gives an index from 0 to Count - 1, so any entry can be chosen.
      SB.Append(CharList(CInt(GetRandomUInt32(CharList.Count - 1))))
    Next

    Return SB.ToString
  End Function

  Private Function GetGUID() As String
    Dim G As Guid = Guid.NewGuid

    ' Lists one GUID in each format in lower and upper case, one per line. The last line is
    ' upper-cased for the hex digits, then each X is turned back to x so the 0x prefixes stay
    ' lower case.
    Return G.ToString("N") & vbCrLf &
           G.ToString("N").ToUpper & vbCrLf &
           G.ToString("D") & vbCrLf &
           G.ToString("D").ToUpper & vbCrLf &
           G.ToString("B") & vbCrLf &
           G.ToString("B").ToUpper & vbCrLf &
           G.ToString("P") & vbCrLf &
           G.ToString("P").ToUpper & vbCrLf &
           G.ToString("X") & vbCrLf &
           G.ToString("X").ToUpper.Replace("X", "x")
  End Function

  Private Sub ClearUI_Click(sender As Object, e As EventArgs) Handles ClearUI.Click
    PWResultUI.Clear()
  End Sub

  Private Sub MinUI_ValueChanged(sender As Object, e As EventArgs) Handles MinUI.ValueChanged
    With MaxUI
      ' Pushes Max to Min + 5, clamped. Setting MaxUI fires its handler, which then finds Min <=
      ' Max and stops. For example, Min 20 with Max 20 gives Max 25.
      If .Value <= MinUI.Value Then TryAndSetNUD(MaxUI, MinUI.Value + 5)
    End With
  End Sub

  Private Sub MaxUI_ValueChanged(sender As Object, e As EventArgs) Handles MaxUI.ValueChanged
    With MinUI
      ' The mirror rule: Max 10 with Min 20 moves Min to 5, clamped at MinUI's minimum.
      If .Value > MaxUI.Value Then TryAndSetNUD(MinUI, MaxUI.Value - 5)
    End With
  End Sub

  ''' <summary>
  ''' Clamps before assigning, because NumericUpDown.Value throws when given a value outside
  ''' Minimum..Maximum.
  ''' </summary>
  Private Sub TryAndSetNUD(ByRef NUD As NumericUpDown, Value As Decimal)
    If Value >= NUD.Maximum Then
      NUD.Value = NUD.Maximum
    ElseIf Value <= NUD.Minimum Then
      NUD.Value = NUD.Minimum
    Else
      NUD.Value = Value
    End If
  End Sub

  Private Sub ClipUI_Click(sender As Object, e As EventArgs) Handles ClipUI.Click
    Try
      ' Any clipboard failure is reported in a message box and does not propagate.
      My.Computer.Clipboard.SetText(PWResultUI.Text, TextDataFormat.UnicodeText)
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  Private Sub ToFileUI_Click(sender As Object, e As EventArgs) Handles ToFileUI.Click
    ' Static, so the dialog keeps its last folder and file name between clicks. CheckFileExists =
    ' False lets the user type a new file name.
    Static OFD As New OpenFileDialog
    OFD.CheckFileExists = False
    OFD.DefaultExt = "txt"
    OFD.Multiselect = False

    If OFD.ShowDialog <> DialogResult.OK Then Exit Sub

    Try
      Dim C As Boolean = IO.File.Exists(OFD.FileName)
      ' Existing files are only appended to, never overwritten; answering No writes nothing.
      If C AndAlso MsgBox(OFD.FileName & " exists, continue and append data?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

      Using SW As New IO.StreamWriter(OFD.FileName, True)
        ' Starts the appended text on a new line so it does not join the file's last line.
        If C Then SW.WriteLine()
        SW.Write(PWResultUI.Text)
      End Using

    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  Private Sub GenerateUI_Click(sender As Object, e As EventArgs) Handles GenerateUI.Click

    If MultiplePWUI.Checked Then
      ' Only the first column of each line is kept, so generating again replaces old passwords
      ' while keeping the names.
      Dim CL As List(Of CredentialClass) = GetNamesFromText(PWResultUI.Text)
      For I As Integer = 0 To CL.Count - 1
        CL(I).PW = GetPW(GetActiveChars(), MinUI.Value, MaxUI.Value)
      Next

      Dim SB As New System.Text.StringBuilder(2048) ' Yes, I know ... :)
      For Each Cred As CredentialClass In CL
        SB.Append(Cred.Name)
        SB.Append(vbTab)
        SB.Append(Cred.PW)
        SB.AppendLine()
      Next

      ' TrimEnd drops the trailing line break left by the last AppendLine.
      PWResultUI.Text = SB.ToString.TrimEnd
    Else
      PWResultUI.Clear()
      ' MinUI.Value and MaxUI.Value are Decimal and are converted to Integer when passed.
      PWResultUI.AppendText(GetPW(GetActiveChars(), MinUI.Value, MaxUI.Value))
    End If
  End Sub

  Private Sub UpperLowerUI_Click(sender As Object, e As EventArgs) Handles UpperLowerUI.Click
    ' Static state shared by all clicks: the first click upper-cases the text, the next
    ' lower-cases it, and so on.
    Static UC As Boolean = True
    If UC Then
      PWResultUI.Text = PWResultUI.Text.ToUpper
    Else
      PWResultUI.Text = PWResultUI.Text.ToLower
    End If

    UC = Not UC
  End Sub

  Private Class CredentialClass
    Public Name As String = String.Empty
    Public PW As String
    Public Sub New(Name As String)
      Me.Name = Name
    End Sub
  End Class

  Private Function GetNamesFromText(Input As String) As List(Of CredentialClass)
    Dim Res As New List(Of CredentialClass)
    ' Splits on CR and LF, so no LF is left at the start of a line to stand before a leading TAB.
    Dim Lines() As String = Input.Split(CChar(vbCr), CChar(vbLf))

    For Each Line As String In Lines
      ' RemoveEmptyEntries drops leading tabs, so a line such as TAB + "bob" still yields "bob".
      ' Blank lines yield no columns and are skipped.
      Dim Cols() As String = Line.Split({vbTab}, StringSplitOptions.RemoveEmptyEntries)
      If Cols.Length > 0 AndAlso Cols(0).Trim.Length > 0 Then
        Res.Add(New CredentialClass(Cols(0).Trim))
      End If
    Next

    ' Ensures at least one output line when the box holds no names.
    If Res.Count = 0 Then
      Res.Add(New CredentialClass("Alice"))
    End If

    Return Res
  End Function

  Private Sub ToggleFontUI_Click(sender As Object, e As EventArgs) Handles ToggleFontUI.Click
    FixWidthFont = Not FixWidthFont
    SetFonts()
  End Sub

  Private Sub ToggleFontSizeUI_Click(sender As Object, e As EventArgs) Handles ToggleFontSizeUI.Click
    FontSizeBig = Not FontSizeBig
    SetFonts()
  End Sub

  ''' <summary>
  ''' Big mode doubles only the result box font. The size toggle button grows by 5% while it is on,
  ''' and the font toggle button only changes typeface.
  ''' </summary>
  Private Sub SetFonts()
    Dim FontBigFactor As Single
    If FontSizeBig Then
      FontBigFactor = 2
      ToggleFontSizeUI.Font = New Font(OrgFontButton.Name, OrgFontButton.SizeInPoints * 1.05F, FontStyle.Regular, GraphicsUnit.Point)
    Else
      FontBigFactor = 1
      ToggleFontSizeUI.Font = New Font(OrgFontButton.Name, OrgFontButton.SizeInPoints, FontStyle.Regular, GraphicsUnit.Point)
    End If

    If FixWidthFont Then
      PWResultUI.Font = New Font("Consolas", OrgFontTextBox.SizeInPoints * FontBigFactor, FontStyle.Regular, GraphicsUnit.Point)
      ToggleFontUI.Font = New Font("Consolas", OrgFontButton.SizeInPoints, FontStyle.Regular, GraphicsUnit.Point)
    Else
      PWResultUI.Font = New Font(OrgFontTextBox.Name, OrgFontTextBox.SizeInPoints * FontBigFactor, FontStyle.Regular, GraphicsUnit.Point)
      ToggleFontUI.Font = New Font(OrgFontButton.Name, OrgFontButton.SizeInPoints, FontStyle.Regular, GraphicsUnit.Point)
    End If
  End Sub

  Private Sub ListBaseUI_Click(sender As Object, e As EventArgs) Handles ListBaseUI.Click
    ' Static, so one list window is reused. It is recreated only if it was never made or has been
    ' closed and disposed.
    Static CharListUI As Form2
    If CharListUI Is Nothing OrElse CharListUI.IsDisposed Then CharListUI = New Form2

    CharListUI.CharListUI.Clear()
    CharListUI.WindowState = FormWindowState.Maximized
    CharListUI.Visible = True
    ' Setting TopMost on and then off brings the window to the front without keeping it above
    ' other windows.
    CharListUI.TopMost = True
    CharListUI.TopMost = False
    CharListUI.CharListUI.Font = PWResultUI.Font

    CharListUI.Text = GetActiveChars.Count.ToString("N0") & " chars in list."
    CharListUI.CharListUI.Text = "Wait, listing chars..."
    ' Lets the waiting text paint before the long string build blocks the UI thread.
    Application.DoEvents()

    Dim CL As List(Of String) = GetActiveChars()
    Dim SB As New Text.StringBuilder
    For I As Integer = 0 To CL.Count - 1
      SB.Append(CL(I))
      If I < CL.Count - 1 Then
        ' Puts 10 characters on each row, separated by tabs, with no separator after the last
        ' character. For example, index 9 ends the first row.
        If (I + 1) Mod 10 = 0 Then
          SB.Append(vbCrLf)
        Else
          SB.Append(vbTab)
        End If
      End If
    Next
    CharListUI.CharListUI.Text = SB.ToString
  End Sub

End Class
