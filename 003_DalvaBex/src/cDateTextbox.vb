''' <summary>
''' A masked box for a date, read and written through DateString in the data file's form yyyyMMdd
''' (as cMyMethod.Change.DateToDBStr makes it), e.g. "20090519". With the mask "0000-00-00" the box
''' shows 2009-05-19. An empty DateString empties the box; a box that is not filled in returns only
''' the digits typed so far, so callers check MaskCompleted first.
''' </summary>
Public Class cDateTextbox : Inherits MaskedTextBox

    <System.ComponentModel.Category("Data"), System.ComponentModel.Description("The date as yyyyMMdd; the digits go into the mask's places in order.")> _
    Public Property DateString() As String
        Get
            ' Only the typed digits, without prompts or the mask's literals, whatever TextMaskFormat
            ' is set to.
            Return Me.MaskedTextProvider.ToString(False, False)
        End Get
        Set(ByVal value As String)
            Me.Text = value
        End Set
    End Property

End Class
