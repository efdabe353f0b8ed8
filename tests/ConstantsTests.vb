''' <summary>
''' Checks constants: each rich text editor choice list must hold its default at index 0.
''' </summary>
Public Class ConstantsTests

    <Fact>
    Public Sub ChoiceListsLeadWithTheirDefaultAndMarkupDecodesToTheHiddenField()
        Assert.Equal(Cdf.Constants.RichTextEditor.RTETypeDefaultValue, Cdf.Constants.RichTextEditor.RTETypeValueList(0))
        Assert.Equal(Cdf.Constants.RichTextEditor.RTEShowAsDefault, Cdf.Constants.RichTextEditor.RTEShowAs(0))
        ' Two passes of HtmlDecode must turn the page content into the hidden isd_geo_location
        ' input markup.
        Dim markup As String = HttpUtility.HtmlDecode(HttpUtility.HtmlDecode(Cdf.Constants.PageContent.Page_BrowserLocation_Content))
        Assert.StartsWith("<input type=""hidden"" name=""isd_geo_location""", markup)
    End Sub

End Class
