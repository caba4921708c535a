Namespace Global.hWinFormControls

  Public Class TextBox

    ''' <summary>
    ''' Gives every text box inside sender, in nested containers too, a double-click that selects
    ''' all of its text. Takes the event handler form, so it can also be hooked to an event.
    ''' </summary>
    Public Shared Sub TBs_SetDoubleClickSelectAll(sender As Object, e As EventArgs)
      For Each C As Control In CType(sender, Control).Controls
        If TypeOf C Is System.Windows.Forms.TextBox Then AddHandler C.DoubleClick, AddressOf TB_DoubleClick
        TBs_SetDoubleClickSelectAll(C, e)
      Next
    End Sub

    Private Shared Sub TB_DoubleClick(sender As Object, e As EventArgs)
      CType(sender, System.Windows.Forms.TextBox).SelectAll()
    End Sub

  End Class

End Namespace
