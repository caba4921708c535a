' Sorts single characters into seven broad Unicode classes. The shared constructor runs once and
' builds two parallel arrays in ascending code-point order. hGetCategory turns its argument's
' first code point into a number and binary-searches those arrays, so both depend on that
' ordering.
Imports System.Text
Imports System.BitConverter

Public Class hUnicode

    Public Enum CatEnum
        Undefined = -1
        Control
        Separator
        Letter
        Mark
        Number
        Punctuation
        Symbol
    End Enum
    ''' <summary>
    ''' Cats(i) holds the class of code point CPs(i).
    ''' </summary>
    Private Shared ReadOnly CPs() As UInt32
    Private Shared ReadOnly Cats() As Integer

    ''' <summary>
    ''' Fills CPs and Cats from the framework's Unicode data: every assigned code point but the
    ''' surrogates, with the major class of its general category. Unassigned ones are left out.
    ''' </summary>
    Shared Sub New()
        Dim CPList As New List(Of UInt32)
        Dim CatList As New List(Of Integer)
        For I As Integer = &H0 To &H10FFFF
            ' ConvertFromUtf32 throws on surrogate values, so they are skipped.
            If I >= &HD800 AndAlso I <= &HDFFF Then Continue For
            Dim Cat As CatEnum
            Select Case Globalization.CharUnicodeInfo.GetUnicodeCategory(Char.ConvertFromUtf32(I), 0)
                Case Globalization.UnicodeCategory.OtherNotAssigned : Continue For
                ' The ladder depends on UnicodeCategory's numeric order, and Format and PrivateUse
                ' land in Control; for example, U+00A0 (SpaceSeparator) becomes Separator.
                Case <= Globalization.UnicodeCategory.OtherLetter : Cat = CatEnum.Letter
                Case <= Globalization.UnicodeCategory.EnclosingMark : Cat = CatEnum.Mark
                Case <= Globalization.UnicodeCategory.OtherNumber : Cat = CatEnum.Number
                Case <= Globalization.UnicodeCategory.ParagraphSeparator : Cat = CatEnum.Separator
                Case <= Globalization.UnicodeCategory.PrivateUse : Cat = CatEnum.Control
                Case <= Globalization.UnicodeCategory.OtherPunctuation : Cat = CatEnum.Punctuation
                Case Else : Cat = CatEnum.Symbol
            End Select
            CPList.Add(CUInt(I))
            CatList.Add(Cat)
        Next
        CPs = CPList.ToArray
        Cats = CatList.ToArray
    End Sub

    Public Shared Function hGetCategory(Symbol As String) As CatEnum
        ' The machine's byte order lets ToUInt32 read the value directly, and a lone surrogate
        ' throws.
        Static Enc As Encoding = New UTF32Encoding(Not IsLittleEndian, False, True)
        ' Only the first code point counts, and an empty string throws.
        Dim Val As UInt32 = ToUInt32(Enc.GetBytes(Symbol), 0)
        Dim idx As Integer = Array.BinarySearch(CPs, Val)
        If idx >= 0 Then
            Return CType(Cats(idx), CatEnum)
        Else
            Return CatEnum.Undefined
        End If
    End Function

End Class
