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
    Private Shared ReadOnly CPs() As UInt32
    Private Shared ReadOnly Cats() As Integer

    Public Shared Function hGetCategory(Symbol As String) As CatEnum
        ' Byte order matches the machine so ToUInt32 reads the code point directly; invalid
        ' surrogates throw.
        Static Enc As Encoding = New UTF32Encoding(Not IsLittleEndian, False, True)
        Dim Val As UInt32 = ToUInt32(Enc.GetBytes(Symbol), 0)
        ' CPs must stay sorted ascending, with Cats aligned index for index.
        Dim idx As Integer = Array.BinarySearch(CPs, Val)
        If idx >= 0 Then
            Return CType(Cats(idx), CatEnum)
        Else
            Return CatEnum.Undefined
        End If
    End Function

End Class
