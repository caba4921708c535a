Imports PWG.hUnicode

Public Class hUnicodeTests

  <Fact>
  Public Sub GetCategoryGivesTheMajorClass()
    Assert.Equal(CatEnum.Control, hGetCategory(vbTab))
    Assert.Equal(CatEnum.Separator, hGetCategory(" "))
    Assert.Equal(CatEnum.Letter, hGetCategory("a"))
    Assert.Equal(CatEnum.Mark, hGetCategory(ChrW(&H301)))
    Assert.Equal(CatEnum.Number, hGetCategory("7"))
    Assert.Equal(CatEnum.Punctuation, hGetCategory("!"))
    Assert.Equal(CatEnum.Symbol, hGetCategory(Char.ConvertFromUtf32(&H1F600)))
    ' U+0378 is unassigned.
    Assert.Equal(CatEnum.Undefined, hGetCategory(ChrW(&H378)))
    ' A lone high surrogate cannot be encoded, so hGetCategory lets the encoder's exception
    ' through instead of giving a category.
    Assert.Throws(Of Text.EncoderFallbackException)(Function() hGetCategory(ChrW(&HD800)))
  End Sub

End Class
