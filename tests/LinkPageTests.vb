''' <summary>
''' Checks the link page the form writes to output.htm after a search, and what AxWebBrowser1 shows,
''' since that control displays a file's text. Each test runs a books keyword search through the
''' catalog server and compares the file with iframe markup built by Links. The constructor writes
''' UserInfo.ini, whose t value appears in every link, and deletes output.htm so no earlier test's
''' page carries over; the tests depend on running one after another, as TestRunner runs them.
''' </summary>
Public Class LinkPageTests

    Public Sub New()
        CatalogStandIn.Use()
        IO.File.WriteAllLines("UserInfo.ini", {"t=tag-22", "dev_t=TOKEN1", "f=xml"})
        IO.File.Delete("output.htm")
    End Sub

    ''' <summary>Ticks books, searches the keyword sorted by sales with the button given.</summary>
    Private Shared Sub Search(ByVal form As frmCMain, ByVal keyword As String, ByVal button As Button)
        form.ckbooks_jp.Checked = True
        ' The server trims the sort value and drops a leading plus, so salesrank orders products
        ' by ascending SalesRank, which fixes the link order the tests expect.
        form.cmb_Sort.Text = "売上順_+salesrank"
        form.txt_KeywordSearch.Text = keyword
        Using answerer As New MsgBoxAnswerer(DialogResult.Yes)
            button.PerformClick()
            Assert.Equal({"AwsSearch", "AwsSearch"}, answerer.Captions)
        End Using
    End Sub

    Private Shared Function Links(ByVal ParamArray asins() As String) As String
        ' One iframe per ASIN, in the order given, each carrying the tag-22 associate tag from
        ' UserInfo.ini; callers append the page's closing line break themselves.
        Return String.Concat(asins.Select(Function(asin) "<iframe src=""http://rcm-jp.amazon.co.jp/e/cm?t=tag-22&o=9&p=8&l=as1&asins=" & asin &
            "&fc1=000000&IS2=1&lt1=_blank&lc1=0000FF&bc1=000000&bg1=FFFFFF&f=ifr "" style=""width:120px;height:240px;"" scrolling=""no"" marginwidth=""0"" marginheight=""0"" frameborder=""0"">" &
            vbLf & "</iframe>" & vbLf))
    End Function

    <Fact>
    Public Sub NewPageLinksEachAsinInReplyOrder()
        Using form As frmCMain = UserInfoTests.ShowMain()
            Search(form, "猫", form.btnDel)
            Assert.Equal(form.txtNode.Text & vbLf, IO.File.ReadAllText("input.xml"))
            Assert.Contains("<Asin>4000000022</Asin>", form.txtNode.Text)
            ' 4000000022 comes before 4000000011 because the reply is sorted by sales rank and the
            ' page keeps the reply's order.
            Assert.Equal(Links("4000000022", "4000000011") & vbLf, IO.File.ReadAllText("output.htm"))
            ' Equal text shows the browser is displaying the page the form just wrote.
            Assert.Equal(IO.File.ReadAllText("output.htm"), form.AxWebBrowser1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AddedLinksComeBeforeTheEarlierPage()
        Using form As frmCMain = UserInfoTests.ShowMain()
            Search(form, "図書館", form.btnDel)
            Search(form, "Visual Basic", form.btnAwsSearch)
            ' Two link blocks followed by two line breaks, one per search, show that btnAwsSearch
            ' keeps the page btnDel wrote instead of replacing it.
            Assert.Equal(Links("4000000033") & Links("4000000055") & vbLf & vbLf, IO.File.ReadAllText("output.htm"))
        End Using
    End Sub

    <Fact>
    Public Sub EditedSourceIsSavedAndShown()
        Using form As frmCMain = UserInfoTests.ShowMain()
            Search(form, "図書館", form.btnDel)
            form.btnSourceEdit.PerformClick()
            Assert.Equal("Source-html", form.lbl_Source.Text)
            Assert.Equal(IO.File.ReadAllText("output.htm"), form.txtNode.Text)
            form.txtNode.Text = "<p>edited</p>"
            form.btnSourceUpdate.PerformClick()
            ' The saved file gains a trailing line break that the edited text lacks.
            Assert.Equal("<p>edited</p>" & vbLf, IO.File.ReadAllText("output.htm"))
            Assert.Equal("<p>edited</p>" & vbLf, form.AxWebBrowser1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NoMatchesMakeNoLinks()
        Using form As frmCMain = UserInfoTests.ShowMain()
            Search(form, "存在しない", form.btnDel)
            Assert.Contains("<ErrorMsg>", form.txtNode.Text)
            ' The server adds ErrorMsg when no product matches, and no iframe is written for it,
            ' so only the closing line break remains.
            Assert.Equal(vbLf, IO.File.ReadAllText("output.htm"))
        End Using
    End Sub

    <Fact>
    Public Sub StylesheetFormatPutsTheTransformedReplyInThePage()
        IO.File.WriteAllText("names.xsl",
            "<xsl:stylesheet version=""1.0"" xmlns:xsl=""http://www.w3.org/1999/XSL/Transform""><xsl:output method=""text""/>" &
            "<xsl:template match=""Details"">[<xsl:value-of select=""Asin""/>]</xsl:template></xsl:stylesheet>")
        Using form As frmCMain = UserInfoTests.ShowMain()
            form.txt_f.Text = IO.Path.GetFullPath("names.xsl")
            Search(form, "猫", form.btnDel)
            ' With f naming a stylesheet, the server returns the transformed text instead of XML;
            ' this one prints each Asin in brackets, so the page holds bare ASINs in sales order
            ' rather than iframes.
            Assert.Equal("[4000000022][4000000011]" & vbLf & vbLf, IO.File.ReadAllText("output.htm"))
        End Using
    End Sub

End Class
