Partial Class frmCMain
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナにより生成されたコード "

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer

	' メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	' Windows フォーム デザイナを使用して変更できます。  
	' コード エディタを使って変更しないでください。
	Friend WithEvents txtUri As System.Windows.Forms.TextBox
	Friend WithEvents txtNode As System.Windows.Forms.TextBox
	Friend WithEvents btnSearch As System.Windows.Forms.Button
	Friend WithEvents nodeList As System.Windows.Forms.ListBox
	Friend WithEvents txtNodeName_00 As System.Windows.Forms.TextBox
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents ckbooks_jp As System.Windows.Forms.CheckBox
	Friend WithEvents ckbooks_us As System.Windows.Forms.CheckBox
	Friend WithEvents ckelectronics_jp As System.Windows.Forms.CheckBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents txt_t As System.Windows.Forms.TextBox
	Friend WithEvents txt_dev_t As System.Windows.Forms.TextBox
	Friend WithEvents cmb_type As System.Windows.Forms.ComboBox
	Friend WithEvents txt_BrowseNodeSearch As System.Windows.Forms.TextBox
	Friend WithEvents txt_f As System.Windows.Forms.TextBox
	Friend WithEvents nud_page As System.Windows.Forms.NumericUpDown
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents txt_locale As System.Windows.Forms.TextBox
	Friend WithEvents txt_AsinSearch As System.Windows.Forms.TextBox
	Friend WithEvents txt_KeywordSearch As System.Windows.Forms.TextBox
	Friend WithEvents txt_BlendedSearch As System.Windows.Forms.TextBox
	Friend WithEvents txt_WishListSearch As System.Windows.Forms.TextBox
	Friend WithEvents txt_ListManiaSearch As System.Windows.Forms.TextBox
	Friend WithEvents txt_ActorSearch As System.Windows.Forms.TextBox
	Friend WithEvents txt_ArtistSearch As System.Windows.Forms.TextBox
	Friend WithEvents txt_AuthorSearch As System.Windows.Forms.TextBox
	Friend WithEvents txt_DirectorSearch As System.Windows.Forms.TextBox
	Friend WithEvents txt_ManufacturerSearch As System.Windows.Forms.TextBox
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents btnAwsSearch As System.Windows.Forms.Button
	Friend WithEvents btnReg_f As System.Windows.Forms.Button
	Friend WithEvents btnReg_dev_t As System.Windows.Forms.Button
	Friend WithEvents btnReg_t As System.Windows.Forms.Button
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents ckwatch As System.Windows.Forms.CheckBox
	Friend WithEvents lbl_Source As System.Windows.Forms.Label
	Friend WithEvents ckhpc_jp As System.Windows.Forms.CheckBox
	Friend WithEvents cksporting_goods_jp As System.Windows.Forms.CheckBox
	Friend WithEvents btnSourceUpdate As System.Windows.Forms.Button
	Friend WithEvents cktoys_jp As System.Windows.Forms.CheckBox
	Friend WithEvents ckvideogames_jp As System.Windows.Forms.CheckBox
	Friend WithEvents cksoftware_jp As System.Windows.Forms.CheckBox
	Friend WithEvents ckvhs_jp As System.Windows.Forms.CheckBox
	Friend WithEvents ckdvd_jp As System.Windows.Forms.CheckBox
	Friend WithEvents ckclassical_jp As System.Windows.Forms.CheckBox
	Friend WithEvents ckmusic_jp As System.Windows.Forms.CheckBox
	Friend WithEvents ckkitchen_jp As System.Windows.Forms.CheckBox
	Friend WithEvents cmb_Sort As System.Windows.Forms.ComboBox
	Friend WithEvents AxWebBrowser1 As AxSHDocVw.AxWebBrowser
	Friend WithEvents btnDel As System.Windows.Forms.Button
	Friend WithEvents btnSourceEdit As System.Windows.Forms.Button
	Friend WithEvents Label19 As System.Windows.Forms.Label

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCMain))
		Me.txtUri = New System.Windows.Forms.TextBox
		Me.txtNode = New System.Windows.Forms.TextBox
		Me.btnSearch = New System.Windows.Forms.Button
		Me.nodeList = New System.Windows.Forms.ListBox
		Me.txtNodeName_00 = New System.Windows.Forms.TextBox
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.ckwatch = New System.Windows.Forms.CheckBox
		Me.ckhpc_jp = New System.Windows.Forms.CheckBox
		Me.cksporting_goods_jp = New System.Windows.Forms.CheckBox
		Me.cktoys_jp = New System.Windows.Forms.CheckBox
		Me.ckvideogames_jp = New System.Windows.Forms.CheckBox
		Me.cksoftware_jp = New System.Windows.Forms.CheckBox
		Me.ckvhs_jp = New System.Windows.Forms.CheckBox
		Me.ckdvd_jp = New System.Windows.Forms.CheckBox
		Me.ckclassical_jp = New System.Windows.Forms.CheckBox
		Me.ckmusic_jp = New System.Windows.Forms.CheckBox
		Me.ckkitchen_jp = New System.Windows.Forms.CheckBox
		Me.ckelectronics_jp = New System.Windows.Forms.CheckBox
		Me.ckbooks_us = New System.Windows.Forms.CheckBox
		Me.ckbooks_jp = New System.Windows.Forms.CheckBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.txt_t = New System.Windows.Forms.TextBox
		Me.txt_dev_t = New System.Windows.Forms.TextBox
		Me.txt_BrowseNodeSearch = New System.Windows.Forms.TextBox
		Me.txt_f = New System.Windows.Forms.TextBox
		Me.cmb_type = New System.Windows.Forms.ComboBox
		Me.nud_page = New System.Windows.Forms.NumericUpDown
		Me.Label6 = New System.Windows.Forms.Label
		Me.txt_locale = New System.Windows.Forms.TextBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.txt_AsinSearch = New System.Windows.Forms.TextBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.txt_KeywordSearch = New System.Windows.Forms.TextBox
		Me.Label9 = New System.Windows.Forms.Label
		Me.txt_BlendedSearch = New System.Windows.Forms.TextBox
		Me.Label10 = New System.Windows.Forms.Label
		Me.txt_WishListSearch = New System.Windows.Forms.TextBox
		Me.Label11 = New System.Windows.Forms.Label
		Me.txt_ListManiaSearch = New System.Windows.Forms.TextBox
		Me.Label12 = New System.Windows.Forms.Label
		Me.txt_ActorSearch = New System.Windows.Forms.TextBox
		Me.Label13 = New System.Windows.Forms.Label
		Me.txt_ArtistSearch = New System.Windows.Forms.TextBox
		Me.Label14 = New System.Windows.Forms.Label
		Me.txt_AuthorSearch = New System.Windows.Forms.TextBox
		Me.Label15 = New System.Windows.Forms.Label
		Me.txt_DirectorSearch = New System.Windows.Forms.TextBox
		Me.Label16 = New System.Windows.Forms.Label
		Me.txt_ManufacturerSearch = New System.Windows.Forms.TextBox
		Me.Label17 = New System.Windows.Forms.Label
		Me.btnAwsSearch = New System.Windows.Forms.Button
		Me.cmb_Sort = New System.Windows.Forms.ComboBox
		Me.btnDel = New System.Windows.Forms.Button
		Me.AxWebBrowser1 = New AxSHDocVw.AxWebBrowser
		Me.lbl_Source = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.btnSourceEdit = New System.Windows.Forms.Button
		Me.btnSourceUpdate = New System.Windows.Forms.Button
		Me.Label18 = New System.Windows.Forms.Label
		Me.btnReg_t = New System.Windows.Forms.Button
		Me.btnReg_dev_t = New System.Windows.Forms.Button
		Me.btnReg_f = New System.Windows.Forms.Button
		Me.GroupBox1.SuspendLayout()
		CType(Me.nud_page, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.AxWebBrowser1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'txtUri
		'
		Me.txtUri.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.txtUri.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtUri.Font = New System.Drawing.Font("Georgia", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtUri.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.txtUri.Location = New System.Drawing.Point(15, 663)
		Me.txtUri.Multiline = True
		Me.txtUri.Name = "txtUri"
		Me.txtUri.Size = New System.Drawing.Size(1001, 37)
		Me.txtUri.TabIndex = 0
		Me.txtUri.TabStop = False
		Me.txtUri.Text = ""
		'
		'txtNode
		'
		Me.txtNode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtNode.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtNode.Location = New System.Drawing.Point(354, 22)
		Me.txtNode.Multiline = True
		Me.txtNode.Name = "txtNode"
		Me.txtNode.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtNode.Size = New System.Drawing.Size(660, 99)
		Me.txtNode.TabIndex = 41
		Me.txtNode.Text = ""
		'
		'btnSearch
		'
		Me.btnSearch.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.btnSearch.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.btnSearch.Location = New System.Drawing.Point(142, 397)
		Me.btnSearch.Name = "btnSearch"
		Me.btnSearch.Size = New System.Drawing.Size(210, 19)
		Me.btnSearch.TabIndex = 11
		Me.btnSearch.Text = "小分類抽出..."
		'
		'nodeList
		'
		Me.nodeList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.nodeList.ItemHeight = 15
		Me.nodeList.Location = New System.Drawing.Point(142, 122)
		Me.nodeList.Name = "nodeList"
		Me.nodeList.Size = New System.Drawing.Size(210, 272)
		Me.nodeList.TabIndex = 15
		'
		'txtNodeName_00
		'
		Me.txtNodeName_00.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.txtNodeName_00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtNodeName_00.Font = New System.Drawing.Font("Georgia", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtNodeName_00.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.txtNodeName_00.Location = New System.Drawing.Point(142, 102)
		Me.txtNodeName_00.Multiline = True
		Me.txtNodeName_00.Name = "txtNodeName_00"
		Me.txtNodeName_00.Size = New System.Drawing.Size(100, 19)
		Me.txtNodeName_00.TabIndex = 13
		Me.txtNodeName_00.Text = "商品ｼﾞｬﾝﾙ小分類"
		'
		'GroupBox1
		'
		Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.GroupBox1.Controls.Add(Me.ckwatch)
		Me.GroupBox1.Controls.Add(Me.ckhpc_jp)
		Me.GroupBox1.Controls.Add(Me.cksporting_goods_jp)
		Me.GroupBox1.Controls.Add(Me.cktoys_jp)
		Me.GroupBox1.Controls.Add(Me.ckvideogames_jp)
		Me.GroupBox1.Controls.Add(Me.cksoftware_jp)
		Me.GroupBox1.Controls.Add(Me.ckvhs_jp)
		Me.GroupBox1.Controls.Add(Me.ckdvd_jp)
		Me.GroupBox1.Controls.Add(Me.ckclassical_jp)
		Me.GroupBox1.Controls.Add(Me.ckmusic_jp)
		Me.GroupBox1.Controls.Add(Me.ckkitchen_jp)
		Me.GroupBox1.Controls.Add(Me.ckelectronics_jp)
		Me.GroupBox1.Controls.Add(Me.ckbooks_us)
		Me.GroupBox1.Controls.Add(Me.ckbooks_jp)
		Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.GroupBox1.Location = New System.Drawing.Point(15, 102)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(126, 314)
		Me.GroupBox1.TabIndex = 10
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "商品ジャンル"
		'
		'ckwatch
		'
		Me.ckwatch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.ckwatch.Location = New System.Drawing.Point(14, 265)
		Me.ckwatch.Name = "ckwatch"
		Me.ckwatch.Size = New System.Drawing.Size(104, 19)
		Me.ckwatch.TabIndex = 13
		Me.ckwatch.Text = "時計"
		'
		'ckhpc_jp
		'
		Me.ckhpc_jp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.ckhpc_jp.Location = New System.Drawing.Point(14, 246)
		Me.ckhpc_jp.Name = "ckhpc_jp"
		Me.ckhpc_jp.Size = New System.Drawing.Size(104, 19)
		Me.ckhpc_jp.TabIndex = 12
		Me.ckhpc_jp.Text = "ヘルス&&ビューティー"
		'
		'cksporting_goods_jp
		'
		Me.cksporting_goods_jp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cksporting_goods_jp.Location = New System.Drawing.Point(14, 227)
		Me.cksporting_goods_jp.Name = "cksporting_goods_jp"
		Me.cksporting_goods_jp.Size = New System.Drawing.Size(104, 19)
		Me.cksporting_goods_jp.TabIndex = 11
		Me.cksporting_goods_jp.Text = "スポーツ"
		'
		'cktoys_jp
		'
		Me.cktoys_jp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cktoys_jp.Location = New System.Drawing.Point(14, 208)
		Me.cktoys_jp.Name = "cktoys_jp"
		Me.cktoys_jp.Size = New System.Drawing.Size(104, 19)
		Me.cktoys_jp.TabIndex = 10
		Me.cktoys_jp.Text = "おもちゃ&&ホビー"
		'
		'ckvideogames_jp
		'
		Me.ckvideogames_jp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.ckvideogames_jp.Location = New System.Drawing.Point(14, 189)
		Me.ckvideogames_jp.Name = "ckvideogames_jp"
		Me.ckvideogames_jp.Size = New System.Drawing.Size(104, 19)
		Me.ckvideogames_jp.TabIndex = 9
		Me.ckvideogames_jp.Text = "TVゲーム"
		'
		'cksoftware_jp
		'
		Me.cksoftware_jp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cksoftware_jp.Location = New System.Drawing.Point(14, 170)
		Me.cksoftware_jp.Name = "cksoftware_jp"
		Me.cksoftware_jp.Size = New System.Drawing.Size(104, 19)
		Me.cksoftware_jp.TabIndex = 8
		Me.cksoftware_jp.Text = "ソフトウェア"
		'
		'ckvhs_jp
		'
		Me.ckvhs_jp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.ckvhs_jp.Location = New System.Drawing.Point(14, 151)
		Me.ckvhs_jp.Name = "ckvhs_jp"
		Me.ckvhs_jp.Size = New System.Drawing.Size(104, 19)
		Me.ckvhs_jp.TabIndex = 7
		Me.ckvhs_jp.Text = "ビデオ"
		'
		'ckdvd_jp
		'
		Me.ckdvd_jp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.ckdvd_jp.Location = New System.Drawing.Point(14, 132)
		Me.ckdvd_jp.Name = "ckdvd_jp"
		Me.ckdvd_jp.Size = New System.Drawing.Size(104, 19)
		Me.ckdvd_jp.TabIndex = 6
		Me.ckdvd_jp.Text = "DVD"
		'
		'ckclassical_jp
		'
		Me.ckclassical_jp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.ckclassical_jp.Location = New System.Drawing.Point(14, 113)
		Me.ckclassical_jp.Name = "ckclassical_jp"
		Me.ckclassical_jp.Size = New System.Drawing.Size(104, 19)
		Me.ckclassical_jp.TabIndex = 5
		Me.ckclassical_jp.Text = "クラシック音楽"
		'
		'ckmusic_jp
		'
		Me.ckmusic_jp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.ckmusic_jp.Location = New System.Drawing.Point(14, 94)
		Me.ckmusic_jp.Name = "ckmusic_jp"
		Me.ckmusic_jp.Size = New System.Drawing.Size(104, 19)
		Me.ckmusic_jp.TabIndex = 4
		Me.ckmusic_jp.Text = "ポピュラー音楽"
		'
		'ckkitchen_jp
		'
		Me.ckkitchen_jp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.ckkitchen_jp.Location = New System.Drawing.Point(14, 75)
		Me.ckkitchen_jp.Name = "ckkitchen_jp"
		Me.ckkitchen_jp.Size = New System.Drawing.Size(104, 19)
		Me.ckkitchen_jp.TabIndex = 3
		Me.ckkitchen_jp.Text = "ホーム&&キッチン"
		'
		'ckelectronics_jp
		'
		Me.ckelectronics_jp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.ckelectronics_jp.Location = New System.Drawing.Point(14, 56)
		Me.ckelectronics_jp.Name = "ckelectronics_jp"
		Me.ckelectronics_jp.Size = New System.Drawing.Size(104, 19)
		Me.ckelectronics_jp.TabIndex = 2
		Me.ckelectronics_jp.Text = "エレクトロニクス"
		'
		'ckbooks_us
		'
		Me.ckbooks_us.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.ckbooks_us.Location = New System.Drawing.Point(14, 37)
		Me.ckbooks_us.Name = "ckbooks_us"
		Me.ckbooks_us.Size = New System.Drawing.Size(104, 19)
		Me.ckbooks_us.TabIndex = 1
		Me.ckbooks_us.Text = "洋書"
		'
		'ckbooks_jp
		'
		Me.ckbooks_jp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.ckbooks_jp.Location = New System.Drawing.Point(14, 18)
		Me.ckbooks_jp.Name = "ckbooks_jp"
		Me.ckbooks_jp.Size = New System.Drawing.Size(104, 19)
		Me.ckbooks_jp.TabIndex = 0
		Me.ckbooks_jp.Text = "和書"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label1.Location = New System.Drawing.Point(15, 2)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(126, 19)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "アソシエイトID"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label2.Location = New System.Drawing.Point(15, 22)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(126, 19)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "登録 ID"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label3.Location = New System.Drawing.Point(15, 42)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(126, 19)
		Me.Label3.TabIndex = 4
		Me.Label3.Text = "取得データのタイプ"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label4.Location = New System.Drawing.Point(15, 62)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(126, 19)
		Me.Label4.TabIndex = 6
		Me.Label4.Text = "ページ番号"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label5.Font = New System.Drawing.Font("Georgia", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label5.Location = New System.Drawing.Point(15, 82)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(126, 19)
		Me.Label5.TabIndex = 8
		Me.Label5.Text = "XSLTｽﾀｲﾙｼｰﾄのURI"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txt_t
		'
		Me.txt_t.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_t.Font = New System.Drawing.Font("Georgia", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_t.Location = New System.Drawing.Point(142, 2)
		Me.txt_t.Name = "txt_t"
		Me.txt_t.Size = New System.Drawing.Size(210, 20)
		Me.txt_t.TabIndex = 1
		Me.txt_t.Text = "YOUR_ASSOCIATE_TAG"
		'
		'txt_dev_t
		'
		Me.txt_dev_t.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_dev_t.Font = New System.Drawing.Font("Georgia", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_dev_t.Location = New System.Drawing.Point(142, 22)
		Me.txt_dev_t.Name = "txt_dev_t"
		Me.txt_dev_t.Size = New System.Drawing.Size(210, 20)
		Me.txt_dev_t.TabIndex = 3
		Me.txt_dev_t.Text = "YOUR_DEVELOPER_TOKEN"
		'
		'txt_BrowseNodeSearch
		'
		Me.txt_BrowseNodeSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_BrowseNodeSearch.Font = New System.Drawing.Font("Georgia", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_BrowseNodeSearch.Location = New System.Drawing.Point(241, 102)
		Me.txt_BrowseNodeSearch.Multiline = True
		Me.txt_BrowseNodeSearch.Name = "txt_BrowseNodeSearch"
		Me.txt_BrowseNodeSearch.Size = New System.Drawing.Size(111, 19)
		Me.txt_BrowseNodeSearch.TabIndex = 14
		Me.txt_BrowseNodeSearch.Text = ""
		Me.txt_BrowseNodeSearch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txt_f
		'
		Me.txt_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_f.Font = New System.Drawing.Font("Georgia", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_f.Location = New System.Drawing.Point(142, 83)
		Me.txt_f.Name = "txt_f"
		Me.txt_f.Size = New System.Drawing.Size(210, 18)
		Me.txt_f.TabIndex = 9
		Me.txt_f.Text = "xml"
		'
		'cmb_type
		'
		Me.cmb_type.Items.AddRange(New Object() {"完全版", "簡易版"})
		Me.cmb_type.Location = New System.Drawing.Point(142, 41)
		Me.cmb_type.Name = "cmb_type"
		Me.cmb_type.Size = New System.Drawing.Size(210, 23)
		Me.cmb_type.TabIndex = 5
		Me.cmb_type.Text = "完全版"
		'
		'nud_page
		'
		Me.nud_page.Location = New System.Drawing.Point(142, 62)
		Me.nud_page.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
		Me.nud_page.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.nud_page.Name = "nud_page"
		Me.nud_page.Size = New System.Drawing.Size(210, 21)
		Me.nud_page.TabIndex = 7
		Me.nud_page.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.nud_page.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label6.Location = New System.Drawing.Point(15, 417)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(126, 23)
		Me.Label6.TabIndex = 16
		Me.Label6.Text = "並び替えの指定"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txt_locale
		'
		Me.txt_locale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_locale.Font = New System.Drawing.Font("Georgia", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_locale.Location = New System.Drawing.Point(142, 441)
		Me.txt_locale.Name = "txt_locale"
		Me.txt_locale.Size = New System.Drawing.Size(210, 20)
		Me.txt_locale.TabIndex = 19
		Me.txt_locale.Text = "jp"
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label7.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label7.Location = New System.Drawing.Point(15, 441)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(126, 19)
		Me.Label7.TabIndex = 18
		Me.Label7.Text = "国コード"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txt_AsinSearch
		'
		Me.txt_AsinSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_AsinSearch.Font = New System.Drawing.Font("Georgia", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_AsinSearch.Location = New System.Drawing.Point(142, 461)
		Me.txt_AsinSearch.Name = "txt_AsinSearch"
		Me.txt_AsinSearch.Size = New System.Drawing.Size(210, 20)
		Me.txt_AsinSearch.TabIndex = 21
		Me.txt_AsinSearch.Text = ""
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label8.Location = New System.Drawing.Point(15, 461)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(126, 19)
		Me.Label8.TabIndex = 20
		Me.Label8.Text = "ASIN(ISBN)"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txt_KeywordSearch
		'
		Me.txt_KeywordSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_KeywordSearch.Font = New System.Drawing.Font("Georgia", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_KeywordSearch.Location = New System.Drawing.Point(142, 481)
		Me.txt_KeywordSearch.Name = "txt_KeywordSearch"
		Me.txt_KeywordSearch.Size = New System.Drawing.Size(210, 20)
		Me.txt_KeywordSearch.TabIndex = 23
		Me.txt_KeywordSearch.Text = ""
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label9.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label9.Location = New System.Drawing.Point(15, 481)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(126, 19)
		Me.Label9.TabIndex = 22
		Me.Label9.Text = "キーワード"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txt_BlendedSearch
		'
		Me.txt_BlendedSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_BlendedSearch.Font = New System.Drawing.Font("Georgia", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_BlendedSearch.Location = New System.Drawing.Point(142, 501)
		Me.txt_BlendedSearch.Name = "txt_BlendedSearch"
		Me.txt_BlendedSearch.Size = New System.Drawing.Size(210, 20)
		Me.txt_BlendedSearch.TabIndex = 25
		Me.txt_BlendedSearch.Text = ""
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label10.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label10.Location = New System.Drawing.Point(15, 501)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(126, 19)
		Me.Label10.TabIndex = 24
		Me.Label10.Text = "キーワード(全品対象)"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txt_WishListSearch
		'
		Me.txt_WishListSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_WishListSearch.Font = New System.Drawing.Font("Georgia", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_WishListSearch.Location = New System.Drawing.Point(142, 521)
		Me.txt_WishListSearch.Name = "txt_WishListSearch"
		Me.txt_WishListSearch.Size = New System.Drawing.Size(210, 20)
		Me.txt_WishListSearch.TabIndex = 27
		Me.txt_WishListSearch.Text = ""
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label11.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label11.Location = New System.Drawing.Point(15, 521)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(126, 19)
		Me.Label11.TabIndex = 26
		Me.Label11.Text = "ウィッシュリスト"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txt_ListManiaSearch
		'
		Me.txt_ListManiaSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_ListManiaSearch.Font = New System.Drawing.Font("Georgia", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_ListManiaSearch.Location = New System.Drawing.Point(142, 541)
		Me.txt_ListManiaSearch.Name = "txt_ListManiaSearch"
		Me.txt_ListManiaSearch.Size = New System.Drawing.Size(210, 20)
		Me.txt_ListManiaSearch.TabIndex = 29
		Me.txt_ListManiaSearch.Text = ""
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label12.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label12.Location = New System.Drawing.Point(15, 541)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(126, 19)
		Me.Label12.TabIndex = 28
		Me.Label12.Text = "リストマニア"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txt_ActorSearch
		'
		Me.txt_ActorSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_ActorSearch.Font = New System.Drawing.Font("Georgia", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_ActorSearch.Location = New System.Drawing.Point(142, 561)
		Me.txt_ActorSearch.Name = "txt_ActorSearch"
		Me.txt_ActorSearch.Size = New System.Drawing.Size(210, 20)
		Me.txt_ActorSearch.TabIndex = 31
		Me.txt_ActorSearch.Text = ""
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label13.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label13.Location = New System.Drawing.Point(15, 561)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(126, 19)
		Me.Label13.TabIndex = 30
		Me.Label13.Text = "俳優・女優名"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txt_ArtistSearch
		'
		Me.txt_ArtistSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_ArtistSearch.Font = New System.Drawing.Font("Georgia", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_ArtistSearch.Location = New System.Drawing.Point(142, 581)
		Me.txt_ArtistSearch.Name = "txt_ArtistSearch"
		Me.txt_ArtistSearch.Size = New System.Drawing.Size(210, 20)
		Me.txt_ArtistSearch.TabIndex = 33
		Me.txt_ArtistSearch.Text = ""
		'
		'Label14
		'
		Me.Label14.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label14.Location = New System.Drawing.Point(15, 581)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(126, 19)
		Me.Label14.TabIndex = 32
		Me.Label14.Text = "アーティスト名"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txt_AuthorSearch
		'
		Me.txt_AuthorSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_AuthorSearch.Font = New System.Drawing.Font("Georgia", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_AuthorSearch.Location = New System.Drawing.Point(142, 601)
		Me.txt_AuthorSearch.Name = "txt_AuthorSearch"
		Me.txt_AuthorSearch.Size = New System.Drawing.Size(210, 20)
		Me.txt_AuthorSearch.TabIndex = 35
		Me.txt_AuthorSearch.Text = ""
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label15.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label15.Location = New System.Drawing.Point(15, 601)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(126, 19)
		Me.Label15.TabIndex = 34
		Me.Label15.Text = "著者名"
		Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txt_DirectorSearch
		'
		Me.txt_DirectorSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_DirectorSearch.Font = New System.Drawing.Font("Georgia", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_DirectorSearch.Location = New System.Drawing.Point(142, 621)
		Me.txt_DirectorSearch.Name = "txt_DirectorSearch"
		Me.txt_DirectorSearch.Size = New System.Drawing.Size(210, 20)
		Me.txt_DirectorSearch.TabIndex = 37
		Me.txt_DirectorSearch.Text = ""
		'
		'Label16
		'
		Me.Label16.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label16.Location = New System.Drawing.Point(15, 621)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(126, 19)
		Me.Label16.TabIndex = 36
		Me.Label16.Text = "監督名"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txt_ManufacturerSearch
		'
		Me.txt_ManufacturerSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_ManufacturerSearch.Font = New System.Drawing.Font("Georgia", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_ManufacturerSearch.Location = New System.Drawing.Point(142, 642)
		Me.txt_ManufacturerSearch.Name = "txt_ManufacturerSearch"
		Me.txt_ManufacturerSearch.Size = New System.Drawing.Size(210, 20)
		Me.txt_ManufacturerSearch.TabIndex = 39
		Me.txt_ManufacturerSearch.Text = ""
		'
		'Label17
		'
		Me.Label17.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label17.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label17.Location = New System.Drawing.Point(15, 642)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(126, 19)
		Me.Label17.TabIndex = 38
		Me.Label17.Text = "販売元"
		Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'btnAwsSearch
		'
		Me.btnAwsSearch.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.btnAwsSearch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.btnAwsSearch.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnAwsSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.btnAwsSearch.Location = New System.Drawing.Point(481, 642)
		Me.btnAwsSearch.Name = "btnAwsSearch"
		Me.btnAwsSearch.Size = New System.Drawing.Size(126, 19)
		Me.btnAwsSearch.TabIndex = 45
		Me.btnAwsSearch.Text = "追加でHTMLを作成(&A)"
		'
		'cmb_Sort
		'
		Me.cmb_Sort.Items.AddRange(New Object() {"", "売上順_+salesrank", "価格順_+pricerank", "タイトル_+titlerank"})
		Me.cmb_Sort.Location = New System.Drawing.Point(142, 417)
		Me.cmb_Sort.Name = "cmb_Sort"
		Me.cmb_Sort.Size = New System.Drawing.Size(210, 23)
		Me.cmb_Sort.TabIndex = 17
		'
		'btnDel
		'
		Me.btnDel.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.btnDel.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnDel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.btnDel.Location = New System.Drawing.Point(354, 642)
		Me.btnDel.Name = "btnDel"
		Me.btnDel.Size = New System.Drawing.Size(126, 19)
		Me.btnDel.TabIndex = 44
		Me.btnDel.Text = "新規にHTMLを作成(&N)"
		'
		'AxWebBrowser1
		'
		Me.AxWebBrowser1.Enabled = True
		Me.AxWebBrowser1.Location = New System.Drawing.Point(354, 143)
		Me.AxWebBrowser1.OcxState = CType(resources.GetObject("AxWebBrowser1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.AxWebBrowser1.Size = New System.Drawing.Size(660, 496)
		Me.AxWebBrowser1.TabIndex = 43
		'
		'lbl_Source
		'
		Me.lbl_Source.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.lbl_Source.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lbl_Source.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.lbl_Source.Location = New System.Drawing.Point(354, 2)
		Me.lbl_Source.Name = "lbl_Source"
		Me.lbl_Source.Size = New System.Drawing.Size(660, 19)
		Me.lbl_Source.TabIndex = 40
		Me.lbl_Source.Text = "Source-XML"
		Me.lbl_Source.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label19
		'
		Me.Label19.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label19.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label19.Location = New System.Drawing.Point(354, 122)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(406, 19)
		Me.Label19.TabIndex = 42
		Me.Label19.Text = "Image"
		Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'btnSourceEdit
		'
		Me.btnSourceEdit.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.btnSourceEdit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.btnSourceEdit.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnSourceEdit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.btnSourceEdit.Location = New System.Drawing.Point(761, 122)
		Me.btnSourceEdit.Name = "btnSourceEdit"
		Me.btnSourceEdit.Size = New System.Drawing.Size(126, 19)
		Me.btnSourceEdit.TabIndex = 46
		Me.btnSourceEdit.Text = "ソース編集(&E)"
		'
		'btnSourceUpdate
		'
		Me.btnSourceUpdate.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.btnSourceUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.btnSourceUpdate.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnSourceUpdate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.btnSourceUpdate.Location = New System.Drawing.Point(888, 122)
		Me.btnSourceUpdate.Name = "btnSourceUpdate"
		Me.btnSourceUpdate.Size = New System.Drawing.Size(126, 19)
		Me.btnSourceUpdate.TabIndex = 47
		Me.btnSourceUpdate.Text = "保存／再表示(&R)"
		'
		'Label18
		'
		Me.Label18.Font = New System.Drawing.Font("Georgia", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.Location = New System.Drawing.Point(15, 702)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(1001, 23)
		Me.Label18.TabIndex = 48
		Me.Label18.Text = "Copyright (C) 2007 SYSADEX. All Rights Reserved"
		Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'btnReg_t
		'
		Me.btnReg_t.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.btnReg_t.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.btnReg_t.Font = New System.Drawing.Font("Georgia", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnReg_t.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.btnReg_t.Location = New System.Drawing.Point(112, 2)
		Me.btnReg_t.Name = "btnReg_t"
		Me.btnReg_t.Size = New System.Drawing.Size(29, 19)
		Me.btnReg_t.TabIndex = 49
		Me.btnReg_t.Text = "Reg"
		'
		'btnReg_dev_t
		'
		Me.btnReg_dev_t.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.btnReg_dev_t.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.btnReg_dev_t.Font = New System.Drawing.Font("Georgia", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnReg_dev_t.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.btnReg_dev_t.Location = New System.Drawing.Point(112, 22)
		Me.btnReg_dev_t.Name = "btnReg_dev_t"
		Me.btnReg_dev_t.Size = New System.Drawing.Size(29, 19)
		Me.btnReg_dev_t.TabIndex = 50
		Me.btnReg_dev_t.Text = "Reg"
		'
		'btnReg_f
		'
		Me.btnReg_f.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.btnReg_f.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.btnReg_f.Font = New System.Drawing.Font("Georgia", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnReg_f.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.btnReg_f.Location = New System.Drawing.Point(112, 82)
		Me.btnReg_f.Name = "btnReg_f"
		Me.btnReg_f.Size = New System.Drawing.Size(29, 19)
		Me.btnReg_f.TabIndex = 51
		Me.btnReg_f.Text = "Reg"
		'
		'frmCMain
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
		Me.ClientSize = New System.Drawing.Size(1021, 722)
		Me.Controls.Add(Me.btnReg_f)
		Me.Controls.Add(Me.btnReg_dev_t)
		Me.Controls.Add(Me.btnReg_t)
		Me.Controls.Add(Me.Label18)
		Me.Controls.Add(Me.btnSourceUpdate)
		Me.Controls.Add(Me.btnSourceEdit)
		Me.Controls.Add(Me.Label19)
		Me.Controls.Add(Me.lbl_Source)
		Me.Controls.Add(Me.AxWebBrowser1)
		Me.Controls.Add(Me.btnDel)
		Me.Controls.Add(Me.cmb_Sort)
		Me.Controls.Add(Me.btnAwsSearch)
		Me.Controls.Add(Me.txt_ManufacturerSearch)
		Me.Controls.Add(Me.txt_DirectorSearch)
		Me.Controls.Add(Me.txt_AuthorSearch)
		Me.Controls.Add(Me.txt_ArtistSearch)
		Me.Controls.Add(Me.txt_ActorSearch)
		Me.Controls.Add(Me.txt_ListManiaSearch)
		Me.Controls.Add(Me.txt_WishListSearch)
		Me.Controls.Add(Me.txt_BlendedSearch)
		Me.Controls.Add(Me.txt_KeywordSearch)
		Me.Controls.Add(Me.txt_AsinSearch)
		Me.Controls.Add(Me.txt_locale)
		Me.Controls.Add(Me.txt_f)
		Me.Controls.Add(Me.txt_BrowseNodeSearch)
		Me.Controls.Add(Me.txt_dev_t)
		Me.Controls.Add(Me.txt_t)
		Me.Controls.Add(Me.txtNodeName_00)
		Me.Controls.Add(Me.txtNode)
		Me.Controls.Add(Me.txtUri)
		Me.Controls.Add(Me.Label17)
		Me.Controls.Add(Me.Label16)
		Me.Controls.Add(Me.Label15)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.nud_page)
		Me.Controls.Add(Me.cmb_type)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.nodeList)
		Me.Controls.Add(Me.btnSearch)
		Me.Font = New System.Drawing.Font("Georgia", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "frmCMain"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "AmazonAutoLinker Ver.1.0.0"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.GroupBox1.ResumeLayout(False)
		CType(Me.nud_page, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.AxWebBrowser1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class
