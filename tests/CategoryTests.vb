''' <summary>
''' Drives frmCMain against the catalog server to check that a search lists a category's
''' sub-categories in nodeList as code-label items and that picking one fills the browse-node field.
''' The server is started once for the whole test run, while UserInfo.ini is rewritten before every
''' test, since xUnit builds a new instance of the class for each test.
''' </summary>
Public Class CategoryTests

    Public Sub New()
        CatalogStandIn.Use()
        IO.File.WriteAllLines("UserInfo.ini", {"t=tag-22", "dev_t=TOKEN1", "f=xml"})
    End Sub

    <Theory>
    <InlineData("ckbooks_jp", "466284-文学・評論", "466282-ビジネス・経済", "466298-コンピュータ・IT")>
    <InlineData("ckclassical_jp", "701042-交響曲", "701044-協奏曲")>
    <InlineData("ckvhs_jp", "561974-アニメ", "561976-ドキュメンタリー")>
    Public Sub ExtractListsSubCategoriesOfTheTickedCategory(ByVal box As String, ByVal ParamArray expected() As String)
        Using form As frmCMain = UserInfoTests.ShowMain(), answerer As New MsgBoxAnswerer(DialogResult.Yes)
            CType(form.Controls.Find(box, True).Single(), CheckBox).Checked = True
            form.btnSearch.PerformClick()
            ' The server writes each label as decimal character references, so matching the plain
            ' Japanese text shows the form decodes them; the order must also match the catalog's
            ' sub-category order.
            Assert.Equal(expected, form.nodeList.Items.Cast(Of String)())
            Assert.Equal({"AwsSearch", "AwsSearch"}, answerer.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub ExtractFromAPageWithoutTheCategorySpanListsNothing()
        Using form As frmCMain = UserInfoTests.ShowMain(), answerer As New MsgBoxAnswerer(DialogResult.Yes)
            ' The product service replies with XML that has no eyebrow-upper-right-corner span, so
            ' the reply still reaches txtNode but no sub-category is found.
            form.txtUri.Text = "http://xml-jp.amznxslt.com/onca/xml3?mode=books-jp&KeywordSearch=猫"
            form.btnSearch.PerformClick()
            Assert.Contains("<Asin>4000000022</Asin>", form.txtNode.Text)
            Assert.Empty(form.nodeList.Items)
            Assert.Equal({"AwsSearch", "AwsSearch"}, answerer.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub ExtractFromAnUnknownCategoryShowsTheError()
        Using form As frmCMain = UserInfoTests.ShowMain(), answerer As New MsgBoxAnswerer(DialogResult.Yes)
            ' Where no Node has the requested code, CategoryPage returns Nothing and the server
            ' answers 404, so the second box carries the AmazonAutoLinker caption instead of
            ' AwsSearch.
            form.txtUri.Text = "http://www.amazon.co.jp/b/?ie=UTF8&node=1"
            form.btnSearch.PerformClick()
            Assert.Empty(form.nodeList.Items)
            Assert.Equal({"AwsSearch", "AmazonAutoLinker"}, answerer.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub PickingASubCategoryFillsItsCode()
        Using form As frmCMain = UserInfoTests.ShowMain()
            ' No request is made here; selecting an item must put the digits before its hyphen,
            ' 466282, into the field.
            form.nodeList.Items.AddRange({"466284-文学・評論", "466282-ビジネス・経済"})
            form.nodeList.SelectedIndex = 1
            Assert.Equal("466282", form.txt_BrowseNodeSearch.Text)
        End Using
    End Sub

End Class
