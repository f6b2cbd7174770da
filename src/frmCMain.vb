' Builds request addresses for a product-search XML web service from the form's fields, downloads
' the response, and turns it into an output.htm page shown in an embedded browser control. The
' associate ID, registration ID and output format are loaded from UserInfo.ini when the form
' opens, and the register buttons write them back in the same three-line order. A second path
' downloads a category page, scrapes its node codes and names into nodeList, and picking an entry
' fills the browse-node field that SearchGo then sends. The category checkboxes form one exclusive
' group: each sets the page address btnSearch reads from txtUri and the mode value SearchGo adds.
' Every file write goes through saveXml, which appends, so callers delete a file first when they
' want it replaced.
Option Explicit On 

Imports System.Data.OleDb
Imports System.Net
Imports System.IO
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Xsl

Public Class frmCMain

    ''' <summary>
    ''' This is the executable path cut just before its last "AmazonAutoLinker", so it ends with a
    ''' separator.
    ''' Only the browser uses it, so it must point to the folder the relative "output.htm" writes go
    ''' to.
    ''' </summary>
    Dim strPath As String

	Public Sub New()
		MyBase.New()

		InitializeComponent()
	End Sub

#Region "Windows.NET"

    ''' <summary>
    ''' Runs once when the form opens: checks for a connection, derives strPath, fills the three
    ''' settings boxes from UserInfo.ini, then shows any existing output.htm.
    ''' </summary>
    Private Sub frmCMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim dialResult As Integer
		Dim connectionFlags As Long
		Dim ras As New clsRAS

		' When the connected-state query returns False, a dial-up is requested with the unattended
		' option before any network use; btnSearch and SearchGo repeat the same check.
		If clsRAS.InternetGetConnectedState(connectionFlags, 0) = False Then
			dialResult = clsRAS.InternetDial(Me.Handle, "sdsds", clsRAS.DialUpOptions.INTERNET_DIAL_UNATTENDED, ras.mlConnection, 0)
		End If
		strPath = System.Windows.Forms.Application.ExecutablePath
		' The executable path must contain "AmazonAutoLinker", or nameAt is 0 and Left gets -1 and
		' throws. Example: "C:\Tools\AmazonAutoLinker\bin\AmazonAutoLinker.exe" gives
		' "C:\Tools\AmazonAutoLinker\bin\".
		Dim nameAt As Integer = InStrRev(strPath, "AmazonAutoLinker")
		strPath = Microsoft.VisualBasic.Left(strPath, nameAt - 1)

		'---------------------------------------------------
		' ユーザ情報の読み込み
		'---------------------------------------------------
		Dim line As String
		Dim sr As System.IO.StreamReader
		Dim a_p As Integer
		line = ""
		' UserInfo.ini is opened relative to the working directory and must exist, because the
		' StreamReader constructor throws otherwise and nothing in this handler catches it. Lines
		' are taken by position, not by key: associate ID first, then registration ID, then output
		' format, the order UserInfo writes them.
		sr = New System.IO.StreamReader("UserInfo.ini", System.Text.Encoding.Default)

		'アソシエイトID
		line = sr.ReadLine()
		' The value is everything after the first '='. Example: 't=abc=1' gives 'abc=1'. With no
		' '=', InStr gives 0 and Mid(line, 1) returns the whole line.
		a_p = InStr(1, line, "=")
		Me.txt_t.Text = Mid(line, a_p + 1)

		'登録ID
		line = sr.ReadLine()
		a_p = InStr(1, line, "=")
		Me.txt_dev_t.Text = Mid(line, a_p + 1)

		'出力ファイルの形式
		line = sr.ReadLine()
		a_p = InStr(1, line, "=")
		Me.txt_f.Text = Mid(line, a_p + 1)

		sr.Close()
		'----------------------------------------------------

		'----------------------------------------------------
		'表示
		'----------------------------------------------------
		DispBrowser()
	End Sub

	''' <summary>
	''' Any exception from navigation is swallowed, so a failed display leaves the browser blank
	''' with no message.
	''' </summary>
	Private Sub DispBrowser()
		Try
			AxWebBrowser1.Navigate(strPath & "output.htm")
		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' Downloads the page at txtUri, which the category checkboxes set, shows the raw text in
	''' txtNode, and fills nodeList with 'code-name' entries scraped from it. Answering No leaves
	''' the list as it was, because Clear runs only after the prompt.
	''' </summary>
	Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
		Dim answer As MsgBoxResult
		answer = MsgBox("商品ジャンルの小分類コードを抽出しますか？          ", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "AwsSearch")

		If answer = MsgBoxResult.No Then
			Return
		End If

		Dim dialResult As Integer
		Dim connectionFlags As Long
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		nodeList.Items.Clear()
		Dim ras As New clsRAS

		If clsRAS.InternetGetConnectedState(connectionFlags, 0) = False Then
			dialResult = clsRAS.InternetDial(Me.Handle, "sdsds", clsRAS.DialUpOptions.INTERNET_DIAL_UNATTENDED, ras.mlConnection, 0)
		End If

		Dim BrNode As String
		Try
			Dim wc As System.Net.WebClient = New WebClient()

			Dim objStream As System.IO.Stream
			objStream = wc.OpenRead(Me.txtUri.Text)

			Dim sr As System.IO.StreamReader
			sr = New System.IO.StreamReader(objStream)

			BrNode = sr.ReadToEnd()
			sr.Close()

			Me.txtNode.Text = BrNode
		Catch ex As Exception
			MsgBox(ex.Message & vbLf & ex.Source, MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "AmazonAutoLinker")
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			Exit Sub
		End Try

		Dim Node As String
		Dim chk As String
		Dim sp As Integer
		Dim ep As Integer
		Dim eline As Integer
		Dim finished As Boolean
		finished = False

		' The category links are read only from the span that starts at this marker, and a page
		' without it lists none. ep is its closing "</span>", and "node=" links after it are not
		' taken.
		chk = "eyebrow-upper-right-corner" 'トップページリンク開始文字
		sp = InStr(1, BrNode, chk)
		If sp = 0 Then
			finished = True
		Else
			ep = InStr(sp, BrNode, "</span>")
		End If

		' Each pass reads one code and one name and leaves sp on the name's first '&#', so the
		' next 'node=' search starts past the link just handled.
		While finished = False
			chk = "node="
			sp = InStr(sp, BrNode, chk)

			' Stops at the first "node=" that lies past the end of the span, or when none is left.
			If ep < sp Or sp = 0 Then
				finished = True
				Exit While
			End If

			chk = "&"
			eline = InStr(sp, BrNode, chk)
			' The code runs from just after 'node=' (5 characters) up to the next '&'. Example:
			' 'node=465392&ie' with sp on the 'n' puts eline 11 characters later, so Mid(BrNode,
			' sp + 5, 6) = '465392'.
			Node = Mid(BrNode, sp + 5, eline - (sp + 5))

			chk = "&#"
			' The name is the run of character references from the next '&#' up to the next '<'.
			' If no '&#' is left anywhere after the link, the whole scan ends.
			sp = InStr(sp, BrNode, chk)
			If sp = 0 Then
				finished = True
				Exit While
			End If

			chk = "<"
			eline = InStr(sp, BrNode, chk)
			Dim nodeName As String
			nodeName = GetChrW(Mid(BrNode, sp, eline - sp))
			nodeList.Items.Add(Node & "-" & nodeName)

		End While
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		MsgBox("Complete...         ", , "AwsSearch")
	End Sub

	''' <summary>
	''' Builds a string from the decimal character references in srChr, keeping only the characters
	''' they encode and dropping any other text between them. Example: '&amp;#65;x&amp;#66;' gives
	''' 'AB'. Each pass finds the next '&amp;#', converts the digits up to the following ';' with
	''' CInt and ChrW, and resumes searching at that ';'. Input with no '&amp;#' returns an empty
	''' string.
	''' </summary>
	Private Function GetChrW(ByVal srChr As String) As String
		Dim sp As Integer = 1
		Dim ep As Integer
		Dim finished As Boolean
		finished = False
		Dim work As String = ""

		While finished = False
			ep = InStr(sp, srChr, "&#")
			If ep = 0 Then
				finished = True
				Exit While
			End If

			sp = InStr(ep, srChr, ";")
			work = work & ChrW(CInt(Mid(srChr, ep + 2, sp - (ep + 2))))
		End While
		Return work
	End Function

	''' <summary>
	''' Checking one category unchecks every other box and loads its category page address into
	''' txtUri for btnSearch; each handler below follows the same pattern. Unchecking fires the
	''' other handlers as well, but they act only when their own box becomes checked, so the updates
	''' do not cascade.
	''' </summary>
	Private Sub ckbooks_jp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbooks_jp.CheckedChanged
		If ckbooks_jp.Checked = True Then
			ckbooks_us.Checked = False
			ckelectronics_jp.Checked = False
			ckkitchen_jp.Checked = False
			ckmusic_jp.Checked = False
			ckclassical_jp.Checked = False
			ckdvd_jp.Checked = False
			ckvhs_jp.Checked = False
			cksoftware_jp.Checked = False
			ckvideogames_jp.Checked = False
			cktoys_jp.Checked = False
			cksporting_goods_jp.Checked = False
			ckhpc_jp.Checked = False
			ckwatch.Checked = False

			Me.txtUri.Text = "http://www.amazon.co.jp/b/ref=topnav__w/249-3449629-8379505?ie=UTF8&node=465392"
		End If
	End Sub

	Private Sub ckbooks_us_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbooks_us.CheckedChanged
		If ckbooks_us.Checked = True Then
			ckbooks_jp.Checked = False
			ckelectronics_jp.Checked = False
			ckkitchen_jp.Checked = False
			ckmusic_jp.Checked = False
			ckclassical_jp.Checked = False
			ckdvd_jp.Checked = False
			ckvhs_jp.Checked = False
			cksoftware_jp.Checked = False
			ckvideogames_jp.Checked = False
			cktoys_jp.Checked = False
			cksporting_goods_jp.Checked = False
			ckhpc_jp.Checked = False
			ckwatch.Checked = False

			Me.txtUri.Text = "http://www.amazon.co.jp/b/249-3449629-8379505?ie=UTF8&node=52033011"
		End If
	End Sub

	Private Sub ckelectronics_jp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckelectronics_jp.CheckedChanged
		If ckelectronics_jp.Checked = True Then
			ckbooks_jp.Checked = False
			ckbooks_us.Checked = False
			ckkitchen_jp.Checked = False
			ckmusic_jp.Checked = False
			ckclassical_jp.Checked = False
			ckdvd_jp.Checked = False
			ckvhs_jp.Checked = False
			cksoftware_jp.Checked = False
			ckvideogames_jp.Checked = False
			cktoys_jp.Checked = False
			cksporting_goods_jp.Checked = False
			ckhpc_jp.Checked = False
			ckwatch.Checked = False

			Me.txtUri.Text = "http://www.amazon.co.jp/b/ref=topnav__fb/249-3449629-8379505?ie=UTF8&node=3210981"
		End If
	End Sub

	Private Sub ckkitchen_jp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckkitchen_jp.CheckedChanged
		If ckkitchen_jp.Checked = True Then
			ckbooks_jp.Checked = False
			ckbooks_us.Checked = False
			ckelectronics_jp.Checked = False
			ckmusic_jp.Checked = False
			ckclassical_jp.Checked = False
			ckdvd_jp.Checked = False
			ckvhs_jp.Checked = False
			cksoftware_jp.Checked = False
			ckvideogames_jp.Checked = False
			cktoys_jp.Checked = False
			cksporting_goods_jp.Checked = False
			ckhpc_jp.Checked = False
			ckwatch.Checked = False

			Me.txtUri.Text = "http://www.amazon.co.jp/b/ref=topnav__e/249-3449629-8379505?ie=UTF8&node=3828871"
		End If
	End Sub

	Private Sub ckmusic_jp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckmusic_jp.CheckedChanged
		If ckmusic_jp.Checked = True Then
			ckbooks_jp.Checked = False
			ckbooks_us.Checked = False
			ckelectronics_jp.Checked = False
			ckkitchen_jp.Checked = False
			ckclassical_jp.Checked = False
			ckdvd_jp.Checked = False
			ckvhs_jp.Checked = False
			cksoftware_jp.Checked = False
			ckvideogames_jp.Checked = False
			cktoys_jp.Checked = False
			cksporting_goods_jp.Checked = False
			ckhpc_jp.Checked = False
			ckwatch.Checked = False

			Me.txtUri.Text = "http://www.amazon.co.jp/b/ref=topnav__k/249-3449629-8379505?ie=UTF8&node=561956"
		End If
	End Sub

	Private Sub ckclassical_jp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckclassical_jp.CheckedChanged
		If ckclassical_jp.Checked = True Then
			ckbooks_jp.Checked = False
			ckbooks_us.Checked = False
			ckelectronics_jp.Checked = False
			ckkitchen_jp.Checked = False
			ckmusic_jp.Checked = False
			ckdvd_jp.Checked = False
			ckvhs_jp.Checked = False
			cksoftware_jp.Checked = False
			ckvideogames_jp.Checked = False
			cktoys_jp.Checked = False
			cksporting_goods_jp.Checked = False
			ckhpc_jp.Checked = False
			ckwatch.Checked = False

			Me.txtUri.Text = "http://www.amazon.co.jp/b/249-3449629-8379505?ie=UTF8&node=701040"
		End If
	End Sub

	Private Sub ckdvd_jp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckdvd_jp.CheckedChanged
		If ckdvd_jp.Checked = True Then
			ckbooks_jp.Checked = False
			ckbooks_us.Checked = False
			ckelectronics_jp.Checked = False
			ckkitchen_jp.Checked = False
			ckmusic_jp.Checked = False
			ckclassical_jp.Checked = False
			ckvhs_jp.Checked = False
			cksoftware_jp.Checked = False
			ckvideogames_jp.Checked = False
			cktoys_jp.Checked = False
			cksporting_goods_jp.Checked = False
			ckhpc_jp.Checked = False
			ckwatch.Checked = False

			Me.txtUri.Text = "http://www.amazon.co.jp/b/ref=topnav__m/249-3449629-8379505?ie=UTF8&node=561958"
		End If
	End Sub

	Private Sub ckvhs_jp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckvhs_jp.CheckedChanged
		If ckvhs_jp.Checked = True Then
			ckbooks_jp.Checked = False
			ckbooks_us.Checked = False
			ckelectronics_jp.Checked = False
			ckkitchen_jp.Checked = False
			ckmusic_jp.Checked = False
			ckclassical_jp.Checked = False
			ckdvd_jp.Checked = False
			cksoftware_jp.Checked = False
			ckvideogames_jp.Checked = False
			cktoys_jp.Checked = False
			cksporting_goods_jp.Checked = False
			ckhpc_jp.Checked = False
			ckwatch.Checked = False

			Me.txtUri.Text = "http://www.amazon.co.jp/b/249-3449629-8379505?ie=UTF8&node=561972"
		End If
	End Sub

	Private Sub cksoftware_jp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cksoftware_jp.CheckedChanged
		If cksoftware_jp.Checked = True Then
			ckbooks_jp.Checked = False
			ckbooks_us.Checked = False
			ckelectronics_jp.Checked = False
			ckkitchen_jp.Checked = False
			ckmusic_jp.Checked = False
			ckclassical_jp.Checked = False
			ckdvd_jp.Checked = False
			ckvhs_jp.Checked = False
			ckvideogames_jp.Checked = False
			cktoys_jp.Checked = False
			cksporting_goods_jp.Checked = False
			ckhpc_jp.Checked = False
			ckwatch.Checked = False

			Me.txtUri.Text = "http://www.amazon.co.jp/b/ref=topnav__m/249-3449629-8379505?ie=UTF8&node=637392"
		End If
	End Sub

	Private Sub ckvideogames_jp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckvideogames_jp.CheckedChanged
		If ckvideogames_jp.Checked = True Then
			ckbooks_jp.Checked = False
			ckbooks_us.Checked = False
			ckelectronics_jp.Checked = False
			ckkitchen_jp.Checked = False
			ckmusic_jp.Checked = False
			ckclassical_jp.Checked = False
			ckdvd_jp.Checked = False
			ckvhs_jp.Checked = False
			cksoftware_jp.Checked = False
			cktoys_jp.Checked = False
			cksporting_goods_jp.Checked = False
			ckhpc_jp.Checked = False
			ckwatch.Checked = False

			Me.txtUri.Text = "http://www.amazon.co.jp/b/ref=topnav__sw/249-3449629-8379505?ie=UTF8&node=637394"
		End If
	End Sub

	Private Sub cktoys_jp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cktoys_jp.CheckedChanged
		If cktoys_jp.Checked = True Then
			ckbooks_jp.Checked = False
			ckbooks_us.Checked = False
			ckelectronics_jp.Checked = False
			ckkitchen_jp.Checked = False
			ckmusic_jp.Checked = False
			ckclassical_jp.Checked = False
			ckdvd_jp.Checked = False
			ckvhs_jp.Checked = False
			cksoftware_jp.Checked = False
			ckvideogames_jp.Checked = False
			cksporting_goods_jp.Checked = False
			ckhpc_jp.Checked = False
			ckwatch.Checked = False

			Me.txtUri.Text = "http://www.amazon.co.jp/b/ref=topnav__vg/249-3449629-8379505?ie=UTF8&node=13299531"
		End If
	End Sub

	Private Sub cksporting_goods_jp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cksporting_goods_jp.CheckedChanged
		If cksporting_goods_jp.Checked = True Then
			ckbooks_jp.Checked = False
			ckbooks_us.Checked = False
			ckelectronics_jp.Checked = False
			ckkitchen_jp.Checked = False
			ckmusic_jp.Checked = False
			ckclassical_jp.Checked = False
			ckdvd_jp.Checked = False
			ckvhs_jp.Checked = False
			cksoftware_jp.Checked = False
			ckvideogames_jp.Checked = False
			cktoys_jp.Checked = False
			ckhpc_jp.Checked = False
			ckwatch.Checked = False

			Me.txtUri.Text = "http://www.amazon.co.jp/b/ref=topnav__t/249-3449629-8379505?ie=UTF8&node=14304371"
		End If
	End Sub

	Private Sub ckhpc_jp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckhpc_jp.CheckedChanged
		If ckhpc_jp.Checked = True Then
			ckbooks_jp.Checked = False
			ckbooks_us.Checked = False
			ckelectronics_jp.Checked = False
			ckkitchen_jp.Checked = False
			ckmusic_jp.Checked = False
			ckclassical_jp.Checked = False
			ckdvd_jp.Checked = False
			ckvhs_jp.Checked = False
			cksoftware_jp.Checked = False
			ckvideogames_jp.Checked = False
			cktoys_jp.Checked = False
			cksporting_goods_jp.Checked = False
			ckwatch.Checked = False

			Me.txtUri.Text = "http://www.amazon.co.jp/b/ref=topnav__sg/249-3449629-8379505?ie=UTF8&node=160384011"
		End If
	End Sub

	Private Sub ckwatch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckwatch.CheckedChanged
		If ckwatch.Checked = True Then
			ckbooks_jp.Checked = False
			ckbooks_us.Checked = False
			ckelectronics_jp.Checked = False
			ckkitchen_jp.Checked = False
			ckmusic_jp.Checked = False
			ckclassical_jp.Checked = False
			ckdvd_jp.Checked = False
			ckvhs_jp.Checked = False
			cksoftware_jp.Checked = False
			ckvideogames_jp.Checked = False
			cktoys_jp.Checked = False
			cksporting_goods_jp.Checked = False
			ckhpc_jp.Checked = False

			Me.txtUri.Text = "http://www.amazon.co.jp/b/ref=topnav__hpc/249-3449629-8379505?ie=UTF8&node=324025011"
		End If
	End Sub

	''' <summary>
	''' Unchecks every category box and empties txtUri, so SearchGo then sends no mode and btnSearch
	''' has no page to read.
	''' </summary>
	Private Sub ckbClear()
		ckbooks_jp.Checked = False
		ckbooks_us.Checked = False
		ckelectronics_jp.Checked = False
		ckkitchen_jp.Checked = False
		ckmusic_jp.Checked = False
		ckclassical_jp.Checked = False
		ckdvd_jp.Checked = False
		ckvhs_jp.Checked = False
		cksoftware_jp.Checked = False
		ckvideogames_jp.Checked = False
		cktoys_jp.Checked = False
		cksporting_goods_jp.Checked = False
		ckhpc_jp.Checked = False
		ckwatch.Checked = False

		txtUri.Text = ""
	End Sub

	''' <summary>
	''' Runs a search that keeps the previous output.htm, because xsltConv appends the old page
	''' after the new result. The label is set even when the search is cancelled at its prompt or
	''' fails.
	''' </summary>
	Private Sub btnAwsSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAwsSearch.Click
		SearchGo()
		lbl_Source.Text = "Source-XML"
	End Sub

	''' <summary>
	''' Deleting both files first means xsltConv's backup read finds nothing, so output.htm ends up
	''' holding only the new result. The deletes run before SearchGo's prompt, so answering No still
	''' leaves both files removed.
	''' </summary>
	Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
		Dim f_xml As String = "input.xml"
		Dim f_htm As String = "output.htm"
		System.IO.File.Delete(f_xml)
		System.IO.File.Delete(f_htm)
		SearchGo()
		lbl_Source.Text = "Source-XML"
	End Sub

	''' <summary>
	''' Rebuilds txtUri from scratch out of the form's fields, downloads the response, passes it to
	''' xsltConv to produce output.htm, and reloads the browser. Parameters are appended in a fixed
	''' order, each as '&amp;name=value', so the address begins '?&amp;t='. Optional parameters are
	''' added only when their field is non-empty.
	''' </summary>
	Private Sub SearchGo()
		Dim i_sp As Integer

		Dim answer As MsgBoxResult
		answer = MsgBox("リンク作成を行います。                      ", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "AwsSearch")

		If answer = MsgBoxResult.No Then
			Return
		End If

		'フルＵＲＩ
		txtUri.Text = "http://xml-jp.amznxslt.com/onca/xml3?"

		'アソシエイトＩＤ
		txtUri.Text = txtUri.Text & "&t=" & txt_t.Text

		'登録ＩＤ
		txtUri.Text = txtUri.Text & "&dev-t=" & txt_dev_t.Text

		'取得データのタイプ
		Dim work_type As String = cmb_type.Text
		' Only these two combo texts add a type parameter; any other text sends none.
		If work_type = "簡易版" Then
			txtUri.Text = txtUri.Text & "&type=lite"
		ElseIf work_type = "完全版" Then
			txtUri.Text = txtUri.Text & "&type=heavy"
		End If

		'ページ番号
		If nud_page.Text <> "" Then
			txtUri.Text = txtUri.Text & "&page=" & nud_page.Text
		End If

		'選択されているチェックボックス
		If ckbooks_jp.Checked = True Then
			txtUri.Text = txtUri.Text & "&mode=books-jp" '和書
		End If
		If ckbooks_us.Checked = True Then
			txtUri.Text = txtUri.Text & "&mode=books-us" '洋書
		End If
		If ckmusic_jp.Checked = True Then
			txtUri.Text = txtUri.Text & "&mode=music-jp" '音楽ポピュラー
		End If
		If ckclassical_jp.Checked = True Then
			txtUri.Text = txtUri.Text & "&mode=classical-jp" 'クラシック
		End If
		If ckdvd_jp.Checked = True Then
			txtUri.Text = txtUri.Text & "&mode=dvd-jp" 'DVD
		End If
		If ckvhs_jp.Checked = True Then
			txtUri.Text = txtUri.Text & "&mode=vhs-jp" 'VHS
		End If
		If ckelectronics_jp.Checked = True Then
			txtUri.Text = txtUri.Text & "&mode=electronics-jp" 'エレクトロニクス
		End If
		If cksoftware_jp.Checked = True Then
			txtUri.Text = txtUri.Text & "&mode=software-jp" 'ソフト
		End If
		If ckvideogames_jp.Checked = True Then
			txtUri.Text = txtUri.Text & "&mode=videogames-jp" 'ゲーム
		End If
		If ckkitchen_jp.Checked = True Then
			txtUri.Text = txtUri.Text & "&mode=kitchen-jp" 'ホーム＆キッチン
		End If
		If cktoys_jp.Checked = True Then
			txtUri.Text = txtUri.Text & "&mode=toys-jp" 'おもちゃ＆ホビー
		End If
		If ckvideogames_jp.Checked = True Then
			txtUri.Text = txtUri.Text & "&mode=videogames-jp" 'テレビゲーム
		End If
		If cksporting_goods_jp.Checked = True Then
			txtUri.Text = txtUri.Text & "&mode=sporting-goods-jp" 'スポーツ
		End If
		If ckhpc_jp.Checked = True Then
			txtUri.Text = txtUri.Text & "&mode=hpc-jp" 'ヘルス＆ビューティー
		End If
		If ckwatch.Checked = True Then
			txtUri.Text = txtUri.Text & "&mode=watch" '時計
		End If

		'出力ファイル形式
		txtUri.Text = txtUri.Text & "&f=" & txt_f.Text

		'並び替えの順番
		Dim wk As String
		wk = cmb_Sort.Text
		' The sort value is the combo text after its first '_'. Example: 'Name_abc' gives 'abc'.
		' Text with no '_' is sent whole, because InStr returns 0 and Mid then starts at 1.
		i_sp = InStr(wk, "_")

		If cmb_Sort.Text <> "" Then
			txtUri.Text = txtUri.Text & "&sort=" & Mid(wk, i_sp + 1)
		End If

		'国コードの指定
		txtUri.Text = txtUri.Text & "&locale=" & txt_locale.Text

		'商品ジャンルの小分類
		If txt_BrowseNodeSearch.Text <> "" Then
			' The browse-node, ASIN, wish-list and list values go in as typed, so they must
			' already be URL-safe. The free-text fields are passed through Uri.EscapeDataString
			' instead.
			txtUri.Text = txtUri.Text & "&BrowseNodeSearch=" & txt_BrowseNodeSearch.Text
		End If

		'ASIN(ISBN)
		If txt_AsinSearch.Text <> "" Then
			txtUri.Text = txtUri.Text & "&AsinSearch=" & txt_AsinSearch.Text
		End If

		'キーワード
		If txt_KeywordSearch.Text <> "" Then
			' Escaping keeps spaces and '&' from splitting the query; for example 'a b&c' becomes
			' 'a%20b%26c'.
			txtUri.Text = txtUri.Text & "&KeywordSearch=" & Uri.EscapeDataString(txt_KeywordSearch.Text)
		End If

		'全商品対象キーワード
		If txt_BlendedSearch.Text <> "" Then
			txtUri.Text = txtUri.Text & "&BlendedSearch=" & Uri.EscapeDataString(txt_BlendedSearch.Text)
		End If

		'ウィッシュリスト
		If txt_WishListSearch.Text <> "" Then
			txtUri.Text = txtUri.Text & "&WishListSearch=" & txt_WishListSearch.Text
		End If

		'リストマニア
		If txt_ListManiaSearch.Text <> "" Then
			txtUri.Text = txtUri.Text & "&ListManiaSearch=" & txt_ListManiaSearch.Text
		End If

		'俳優・女優
		If txt_ActorSearch.Text <> "" Then
			txtUri.Text = txtUri.Text & "&ActorSearch=" & Uri.EscapeDataString(txt_ActorSearch.Text)
		End If

		'アーティスト
		If txt_ArtistSearch.Text <> "" Then
			txtUri.Text = txtUri.Text & "&ArtistSearch=" & Uri.EscapeDataString(txt_ArtistSearch.Text)
		End If

		'著者
		If txt_AuthorSearch.Text <> "" Then
			txtUri.Text = txtUri.Text & "&AuthorSearch=" & Uri.EscapeDataString(txt_AuthorSearch.Text)
		End If

		'監督
		If txt_DirectorSearch.Text <> "" Then
			txtUri.Text = txtUri.Text & "&DirectorSearch=" & Uri.EscapeDataString(txt_DirectorSearch.Text)
		End If

		'販売元
		If txt_ManufacturerSearch.Text <> "" Then
			txtUri.Text = txtUri.Text & "&ManufacturerSearch=" & Uri.EscapeDataString(txt_ManufacturerSearch.Text)
		End If

		' Refresh repaints the finished address now, so it is visible during the blocking download
		' below; the UI thread does not repaint again until the handler returns.
		txtUri.Refresh()

		'----------------------------------------------------------------------------------------------------------
		'XML読み込みと保存
		'----------------------------------------------------------------------------------------------------------
		txtNode.Text = ""
		txtNode.Refresh()

		Dim dialResult As Integer
		Dim connectionFlags As Long
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		Dim ras As New clsRAS

		If clsRAS.InternetGetConnectedState(connectionFlags, 0) = False Then
			dialResult = clsRAS.InternetDial(Me.Handle, "sdsds", clsRAS.DialUpOptions.INTERNET_DIAL_UNATTENDED, ras.mlConnection, 0)
		End If
		Dim xml As String

		Try
			Dim wc As System.Net.WebClient
			wc = New WebClient()
			Dim objStream As System.IO.Stream
			' Any failure in the download, the conversion or the navigation is reported once and
			' ends the method with the cursor restored.
			objStream = wc.OpenRead(txtUri.Text)

			Dim sr As System.IO.StreamReader
			sr = New System.IO.StreamReader(objStream)

			xml = sr.ReadToEnd()
			txtNode.Text = xml
			sr.Close()

			'----------------------------------------------------------------------------------------------------------
			'XSL
			'----------------------------------------------------------------------------------------------------------
			xsltConv(xml)

			AxWebBrowser1.Navigate(strPath & "output.htm")
		Catch ex As Exception
			MsgBox(ex.Message & vbLf & ex.Source, MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "AmazonAutoLinker")
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			Exit Sub
		End Try

		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		MsgBox("Complete...         ", MsgBoxStyle.Information, "AwsSearch")
	End Sub

	''' <summary>
	''' Copies the code part of a 'code-name' entry into the browse-node field, cutting at the first
	''' '-'. Example: '465392-Books' gives '465392'. Entries added by btnSearch always contain '-',
	''' which keeps Left from receiving -1.
	''' </summary>
	Private Sub nodeList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nodeList.SelectedIndexChanged
		If nodeList.SelectedItem Is Nothing Then
			Exit Sub
		End If
		Dim node_Code As String = nodeList.SelectedItem.ToString()
		Dim node_Index As Integer = InStr(node_Code, "-")
		txt_BrowseNodeSearch.Text = Microsoft.VisualBasic.Left(node_Code, node_Index - 1)
	End Sub

	''' <summary>
	''' Rewrites input.xml with the response, and output.htm with the new result followed by the old
	''' output.htm text. The old page is read before the deletes, and a missing file is ignored so
	''' Cpy_Str stays empty. When txt_f is 'xml', MakeOutput writes one product frame per ASIN;
	''' otherwise the response text itself becomes the page.
	''' </summary>
	Private Sub xsltConv(ByVal msg As String)
		Dim f_xsl As String = "amazon.xsl" 'xsl読込元
		Dim f_xml As String = "input.xml" 'xml保存先
		Dim f_htm As String = "output.htm" '保存先

		Dim Cpy_Str As String = ""

		'------------------------------------------------
		'データのバックアップ
		'------------------------------------------------
		Try
			Dim sr As System.IO.StreamReader
			sr = New System.IO.StreamReader(f_htm, System.Text.Encoding.Default)
			Cpy_Str = sr.ReadToEnd()
			sr.Close()
		Catch ex As Exception
		End Try

		' Because saveXml appends, these deletes are what make each file start empty for this run.
		System.IO.File.Delete(f_xml)
		System.IO.File.Delete(f_htm)

		'------------------------------------------------
		'xmlとhtmの保存
		'------------------------------------------------
		saveXml(f_xml, msg)

		If txt_f.Text = "xml" Then
			MakeOutput(msg)
		Else
			saveXml(f_htm, msg)
		End If

		' Appending the saved copy last stacks the results: each search run without btnDel puts
		' the newest output above all the earlier ones.
		saveXml(f_htm, Cpy_Str)
	End Sub

	''' <summary>
	''' Appends msg and a line break to the named file, creating it if needed. OpenWrite does not
	''' truncate, and the seek to the end makes the write land after any existing content, so
	''' callers that want a fresh file delete it first.
	''' </summary>
	Private Sub saveXml(ByVal f_xml As String, ByVal msg As String)
		Dim fs As System.IO.FileStream
		Dim sw As System.IO.StreamWriter
		fs = System.IO.File.OpenWrite(f_xml)
		sw = New System.IO.StreamWriter(fs)
		sw.BaseStream.Seek(0, System.IO.SeekOrigin.End)
		sw.WriteLine(msg)
		sw.Flush()
		sw.Close()
		fs.Close()
	End Sub

	''' <summary>
	''' Appends one fixed-size iframe block to output.htm for each ASIN in the response, with
	''' txt_t's associate ID in the frame address. Nothing is written when the text has no
	''' '&lt;Details'. If no '&lt;/ProductInfo&gt;' follows it, endline is 0, every match ends the
	''' loop, and again nothing is written.
	''' </summary>
	Private Sub MakeOutput(ByVal msg As String)
		Dim sp As Integer = 1
		Dim asin As String
		Dim chk As String
		Dim startline As Integer
		Dim endline As Integer
		Dim finished As Boolean
		finished = False

		Dim f_htm As String = "output.htm"

		chk = "<Details"
		startline = InStr(1, msg, chk)

		If startline = 0 Then
			Exit Sub
		End If

		endline = InStr(startline, msg, "</ProductInfo>")

		While finished = False
			chk = "<Asin>"
			' sp starts at 1, so the first search runs from the start of msg, not from '<Details'.
			' Scanning stops at the first '<Asin>' past endline.
			startline = InStr(sp, msg, chk)

			If endline < startline Or startline = 0 Then
				finished = True
				Exit While
			End If

			chk = "</Asin>"
			sp = InStr(startline, msg, chk)

			' 6 is the length of '<Asin>'. Example: '<Asin>ABC</Asin>' with '<Asin>' at 10 puts
			' '</Asin>' at 19, so Mid(msg, 16, 3) = 'ABC'. sp is left on the closing tag, so the
			' next search moves past this item.
			asin = Mid(msg, startline + 6, sp - (startline + 6))

			Dim w As String
			w = "<iframe src=" & Chr(34)
			w = w & "http://rcm-jp.amazon.co.jp/e/cm?t="
			w = w & txt_t.Text & "&o=9&p=8&l=as1&asins=" & asin
			w = w & "&fc1=000000&IS2=1&lt1=_blank&lc1=0000FF&bc1=000000&bg1=FFFFFF&f=ifr "
			w = w & Chr(34) & " style=" & Chr(34) & "width:120px;height:240px;" & Chr(34)
			w = w & " scrolling=" & Chr(34) & "no" & Chr(34) & " marginwidth="
			w = w & Chr(34) & "0" & Chr(34) & " marginheight=" & Chr(34) & "0" & Chr(34)
			w = w & " frameborder=" & Chr(34) & "0" & Chr(34) & ">"

			' The opening markup and the closing tag go in separate saveXml calls, so each lands
			' on its own line.
			saveXml(f_htm, w)
			w = "</iframe>"
			saveXml(f_htm, w)
		End While
	End Sub

	''' <summary>
	''' Loads output.htm's text into txtNode for hand editing; a missing or unreadable file gives an
	''' empty box. The label marks that txtNode now holds HTML rather than the XML response.
	''' </summary>
	Private Sub btnSourceEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSourceEdit.Click
		Dim f_htm As String = "output.htm" '保存先
		lbl_Source.Text = "Source-html"
		Dim Cpy_Str As String = ""

		'------------------------------------------------
		'データのバックアップ
		'------------------------------------------------
		Try
			Dim sr As System.IO.StreamReader
			sr = New System.IO.StreamReader(f_htm, System.Text.Encoding.Default)
			Cpy_Str = sr.ReadToEnd()
			sr.Close()
		Catch ex As Exception
		End Try

		txtNode.Text = Cpy_Str
	End Sub

	''' <summary>
	''' Replaces output.htm with the edited txtNode text and reloads the browser. Without the
	''' delete, saveXml would append the text after the old page.
	''' </summary>
	Private Sub btnSourceUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSourceUpdate.Click
		Dim f_htm As String = "output.htm" '保存先
		System.IO.File.Delete(f_htm)
		saveXml(f_htm, txtNode.Text)
		AxWebBrowser1.Navigate(strPath & "output.htm")
	End Sub

	''' <summary>
	''' All three register buttons save all three settings together.
	''' </summary>
	Private Sub btnReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReg_t.Click, btnReg_dev_t.Click, btnReg_f.Click
		UserInfo()
	End Sub

	''' <summary>
	''' Recreates UserInfo.ini as three 'key=value' lines. The Load handler reads them back by
	''' position, not by key, so this order must stay in step with it.
	''' </summary>
	Private Sub UserInfo()
		Dim line As String
		System.IO.File.Delete("UserInfo.ini")

		'アソシエイトID
		line = "t=" & Me.txt_t.Text
		saveXml("UserInfo.ini", line)

		'登録ID
		line = "dev_t=" & Me.txt_dev_t.Text
		saveXml("UserInfo.ini", line)

		'出力ファイルの形式
		line = "f=" & Me.txt_f.Text
		saveXml("UserInfo.ini", line)

		MsgBox("Complete...           ", MsgBoxStyle.Information, "UserInfo")
	End Sub

#End Region

End Class
