Partial Class customers
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl_name = New System.Windows.Forms.Label()
        Me.keywords = New System.Windows.Forms.TextBox()
        Me.lbl_email = New System.Windows.Forms.Label()
        Me.txt_keywords = New System.Windows.Forms.TextBox()
        Me.lbl_keywords = New System.Windows.Forms.Label()
        Me.bt_search = New System.Windows.Forms.Button()
        Me.bt_search_all_customers = New System.Windows.Forms.Button()
        Me.lbl_country = New System.Windows.Forms.Label()
        Me.province = New System.Windows.Forms.ComboBox()
        Me.city = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.level = New System.Windows.Forms.ComboBox()
        Me.lbl_status = New System.Windows.Forms.Label()
        Me.status = New System.Windows.Forms.ComboBox()
        Me.DataGrid1 = New System.Windows.Forms.DataGrid()
        Me.dgts_customers = New System.Windows.Forms.DataGridTableStyle()
        Me.dgc_id = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_xh = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_company = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_contact_man = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_phone = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_mobile = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_fax = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_Email = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_number_talk_code = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_number_talk = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_qq = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_skype = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_wechat = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_country = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_province = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_town = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_address = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_address1 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_postcode = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_industry = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_level = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_status = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_role = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_record_type = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_search_type = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_BD = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_signature = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_memo = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_data_input_man = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_datetime = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_addtime = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgts_customers_small = New System.Windows.Forms.DataGridTableStyle()
        Me.DataGridTextBoxColumn54 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTextBoxColumn29 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTextBoxColumn30 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTextBoxColumn31 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTextBoxColumn32 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTextBoxColumn4 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTextBoxColumn6 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTextBoxColumn7 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTextBoxColumn8 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTextBoxColumn10 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle()
        Me.dgc_company_name = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgc_city = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbl_total = New System.Windows.Forms.Label()
        Me.lbl_page_tip = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cb_page = New System.Windows.Forms.ComboBox()
        Me.lk_first = New System.Windows.Forms.LinkLabel()
        Me.lk_previous = New System.Windows.Forms.LinkLabel()
        Me.lk_next = New System.Windows.Forms.LinkLabel()
        Me.lk_last = New System.Windows.Forms.LinkLabel()
        Me.cb_tiao_page = New System.Windows.Forms.ComboBox()
        Me.lk_down_page = New System.Windows.Forms.LinkLabel()
        Me.bt_add = New System.Windows.Forms.Button()
        Me.bt_edit = New System.Windows.Forms.Button()
        Me.bt_del = New System.Windows.Forms.Button()
        Me.bt_seek = New System.Windows.Forms.Button()
        Me.bt_print = New System.Windows.Forms.Button()
        Me.bt_out_excel = New System.Windows.Forms.Button()
        Me.bt_refresh = New System.Windows.Forms.Button()
        Me.bt_select = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.bt_close = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbl_name)
        Me.Panel1.Controls.Add(Me.keywords)
        Me.Panel1.Controls.Add(Me.lbl_email)
        Me.Panel1.Controls.Add(Me.txt_keywords)
        Me.Panel1.Controls.Add(Me.lbl_keywords)
        Me.Panel1.Controls.Add(Me.bt_search)
        Me.Panel1.Controls.Add(Me.bt_search_all_customers)
        Me.Panel1.Controls.Add(Me.lbl_country)
        Me.Panel1.Controls.Add(Me.province)
        Me.Panel1.Controls.Add(Me.city)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.level)
        Me.Panel1.Controls.Add(Me.lbl_status)
        Me.Panel1.Controls.Add(Me.status)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(944, 72)
        Me.Panel1.TabIndex = 0
        '
        'lbl_name
        '
        Me.lbl_name.AutoSize = True
        Me.lbl_name.Location = New System.Drawing.Point(10, 15)
        Me.lbl_name.Name = "lbl_name"
        Me.lbl_name.TabIndex = 0
        Me.lbl_name.Text = "客户名称："
        '
        'keywords
        '
        Me.keywords.Location = New System.Drawing.Point(80, 11)
        Me.keywords.Name = "keywords"
        Me.keywords.Size = New System.Drawing.Size(120, 21)
        Me.keywords.TabIndex = 1
        '
        'lbl_email
        '
        Me.lbl_email.AutoSize = True
        Me.lbl_email.Location = New System.Drawing.Point(210, 15)
        Me.lbl_email.Name = "lbl_email"
        Me.lbl_email.TabIndex = 2
        Me.lbl_email.Text = "邮箱："
        '
        'txt_keywords
        '
        Me.txt_keywords.Location = New System.Drawing.Point(250, 11)
        Me.txt_keywords.Name = "txt_keywords"
        Me.txt_keywords.Size = New System.Drawing.Size(120, 21)
        Me.txt_keywords.TabIndex = 3
        '
        'lbl_keywords
        '
        Me.lbl_keywords.AutoSize = True
        Me.lbl_keywords.Location = New System.Drawing.Point(380, 15)
        Me.lbl_keywords.Name = "lbl_keywords"
        Me.lbl_keywords.TabIndex = 4
        Me.lbl_keywords.Text = "关键字可模糊查询"
        '
        'bt_search
        '
        Me.bt_search.Location = New System.Drawing.Point(500, 10)
        Me.bt_search.Name = "bt_search"
        Me.bt_search.Size = New System.Drawing.Size(71, 23)
        Me.bt_search.TabIndex = 5
        Me.bt_search.Text = "查询"
        '
        'bt_search_all_customers
        '
        Me.bt_search_all_customers.Location = New System.Drawing.Point(580, 10)
        Me.bt_search_all_customers.Name = "bt_search_all_customers"
        Me.bt_search_all_customers.Size = New System.Drawing.Size(71, 23)
        Me.bt_search_all_customers.TabIndex = 6
        Me.bt_search_all_customers.Text = "全部客户"
        '
        'lbl_country
        '
        Me.lbl_country.AutoSize = True
        Me.lbl_country.Location = New System.Drawing.Point(10, 45)
        Me.lbl_country.Name = "lbl_country"
        Me.lbl_country.TabIndex = 7
        Me.lbl_country.Text = "省份/城市："
        '
        'province
        '
        Me.province.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.province.Location = New System.Drawing.Point(80, 41)
        Me.province.Name = "province"
        Me.province.Size = New System.Drawing.Size(100, 21)
        Me.province.TabIndex = 8
        '
        'city
        '
        Me.city.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.city.Location = New System.Drawing.Point(185, 41)
        Me.city.Name = "city"
        Me.city.Size = New System.Drawing.Size(100, 21)
        Me.city.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(295, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "级别："
        '
        'level
        '
        Me.level.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.level.Location = New System.Drawing.Point(335, 41)
        Me.level.Name = "level"
        Me.level.Size = New System.Drawing.Size(80, 21)
        Me.level.TabIndex = 11
        '
        'lbl_status
        '
        Me.lbl_status.AutoSize = True
        Me.lbl_status.Location = New System.Drawing.Point(425, 45)
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.TabIndex = 12
        Me.lbl_status.Text = "状态："
        '
        'status
        '
        Me.status.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.status.Location = New System.Drawing.Point(465, 41)
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(80, 21)
        Me.status.TabIndex = 13
        '
        'dgts_customers
        '
        Me.dgts_customers.DataGrid = Me.DataGrid1
        Me.dgts_customers.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.dgc_id, Me.dgc_xh, Me.dgc_company, Me.dgc_contact_man, Me.dgc_phone, Me.dgc_mobile, Me.dgc_fax, Me.dgc_Email, Me.dgc_number_talk_code, Me.dgc_number_talk, Me.dgc_qq, Me.dgc_skype, Me.dgc_wechat, Me.dgc_country, Me.dgc_province, Me.dgc_town, Me.dgc_address, Me.dgc_address1, Me.dgc_postcode, Me.dgc_industry, Me.dgc_level, Me.dgc_status, Me.dgc_role, Me.dgc_record_type, Me.dgc_search_type, Me.dgc_BD, Me.dgc_signature, Me.dgc_memo, Me.dgc_data_input_man, Me.dgc_datetime, Me.dgc_addtime})
        Me.dgts_customers.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgts_customers.MappingName = "customers"
        '
        'dgc_id
        '
        Me.dgc_id.HeaderText = "编号"
        Me.dgc_id.MappingName = "id"
        Me.dgc_id.Width = 75
        '
        'dgc_xh
        '
        Me.dgc_xh.HeaderText = "序号"
        Me.dgc_xh.MappingName = "xh"
        Me.dgc_xh.Width = 75
        '
        'dgc_company
        '
        Me.dgc_company.HeaderText = "公司名称"
        Me.dgc_company.MappingName = "company"
        Me.dgc_company.Width = 75
        '
        'dgc_contact_man
        '
        Me.dgc_contact_man.HeaderText = "联系人"
        Me.dgc_contact_man.MappingName = "contact_man"
        Me.dgc_contact_man.Width = 75
        '
        'dgc_phone
        '
        Me.dgc_phone.HeaderText = "电话"
        Me.dgc_phone.MappingName = "phone"
        Me.dgc_phone.Width = 75
        '
        'dgc_mobile
        '
        Me.dgc_mobile.HeaderText = "手机"
        Me.dgc_mobile.MappingName = "mobile"
        Me.dgc_mobile.Width = 75
        '
        'dgc_fax
        '
        Me.dgc_fax.HeaderText = "传真"
        Me.dgc_fax.MappingName = "fax"
        Me.dgc_fax.Width = 75
        '
        'dgc_Email
        '
        Me.dgc_Email.HeaderText = "邮箱"
        Me.dgc_Email.MappingName = "Email"
        Me.dgc_Email.Width = 75
        '
        'dgc_number_talk_code
        '
        Me.dgc_number_talk_code.HeaderText = "区号"
        Me.dgc_number_talk_code.MappingName = "number_talk_code"
        Me.dgc_number_talk_code.Width = 75
        '
        'dgc_number_talk
        '
        Me.dgc_number_talk.HeaderText = "通话号码"
        Me.dgc_number_talk.MappingName = "number_talk"
        Me.dgc_number_talk.Width = 75
        '
        'dgc_qq
        '
        Me.dgc_qq.HeaderText = "QQ"
        Me.dgc_qq.MappingName = "qq"
        Me.dgc_qq.Width = 75
        '
        'dgc_skype
        '
        Me.dgc_skype.HeaderText = "Skype"
        Me.dgc_skype.MappingName = "skype"
        Me.dgc_skype.Width = 75
        '
        'dgc_wechat
        '
        Me.dgc_wechat.HeaderText = "微信"
        Me.dgc_wechat.MappingName = "wechat"
        Me.dgc_wechat.Width = 75
        '
        'dgc_country
        '
        Me.dgc_country.HeaderText = "国家"
        Me.dgc_country.MappingName = "country"
        Me.dgc_country.Width = 75
        '
        'dgc_province
        '
        Me.dgc_province.HeaderText = "省份"
        Me.dgc_province.MappingName = "province"
        Me.dgc_province.Width = 75
        '
        'dgc_town
        '
        Me.dgc_town.HeaderText = "城镇"
        Me.dgc_town.MappingName = "town"
        Me.dgc_town.Width = 75
        '
        'dgc_address
        '
        Me.dgc_address.HeaderText = "地址"
        Me.dgc_address.MappingName = "address"
        Me.dgc_address.Width = 75
        '
        'dgc_address1
        '
        Me.dgc_address1.HeaderText = "地址二"
        Me.dgc_address1.MappingName = "address1"
        Me.dgc_address1.Width = 75
        '
        'dgc_postcode
        '
        Me.dgc_postcode.HeaderText = "邮编"
        Me.dgc_postcode.MappingName = "postcode"
        Me.dgc_postcode.Width = 75
        '
        'dgc_industry
        '
        Me.dgc_industry.HeaderText = "行业"
        Me.dgc_industry.MappingName = "industry"
        Me.dgc_industry.Width = 75
        '
        'dgc_level
        '
        Me.dgc_level.HeaderText = "级别"
        Me.dgc_level.MappingName = "level"
        Me.dgc_level.Width = 75
        '
        'dgc_status
        '
        Me.dgc_status.HeaderText = "状态"
        Me.dgc_status.MappingName = "status"
        Me.dgc_status.Width = 75
        '
        'dgc_role
        '
        Me.dgc_role.HeaderText = "角色"
        Me.dgc_role.MappingName = "role"
        Me.dgc_role.Width = 75
        '
        'dgc_record_type
        '
        Me.dgc_record_type.HeaderText = "记录类型"
        Me.dgc_record_type.MappingName = "record_type"
        Me.dgc_record_type.Width = 75
        '
        'dgc_search_type
        '
        Me.dgc_search_type.HeaderText = "查询类型"
        Me.dgc_search_type.MappingName = "search_type"
        Me.dgc_search_type.Width = 75
        '
        'dgc_BD
        '
        Me.dgc_BD.HeaderText = "业务员"
        Me.dgc_BD.MappingName = "BD"
        Me.dgc_BD.Width = 75
        '
        'dgc_signature
        '
        Me.dgc_signature.HeaderText = "签名"
        Me.dgc_signature.MappingName = "signature"
        Me.dgc_signature.Width = 75
        '
        'dgc_memo
        '
        Me.dgc_memo.HeaderText = "备注"
        Me.dgc_memo.MappingName = "memo"
        Me.dgc_memo.Width = 75
        '
        'dgc_data_input_man
        '
        Me.dgc_data_input_man.HeaderText = "录入人"
        Me.dgc_data_input_man.MappingName = "data_input_man"
        Me.dgc_data_input_man.Width = 75
        '
        'dgc_datetime
        '
        Me.dgc_datetime.HeaderText = "日期时间"
        Me.dgc_datetime.MappingName = "datetime"
        Me.dgc_datetime.Width = 75
        '
        'dgc_addtime
        '
        Me.dgc_addtime.HeaderText = "添加时间"
        Me.dgc_addtime.MappingName = "addtime"
        Me.dgc_addtime.Width = 75
        '
        'dgts_customers_small
        '
        Me.dgts_customers_small.DataGrid = Me.DataGrid1
        Me.dgts_customers_small.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.DataGridTextBoxColumn54, Me.DataGridTextBoxColumn29, Me.DataGridTextBoxColumn30, Me.DataGridTextBoxColumn31, Me.DataGridTextBoxColumn32, Me.DataGridTextBoxColumn1, Me.DataGridTextBoxColumn4, Me.DataGridTextBoxColumn6, Me.DataGridTextBoxColumn7, Me.DataGridTextBoxColumn8, Me.DataGridTextBoxColumn10})
        Me.dgts_customers_small.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgts_customers_small.MappingName = "customers_small"
        '
        'DataGridTextBoxColumn54
        '
        Me.DataGridTextBoxColumn54.Width = 75
        '
        'DataGridTextBoxColumn29
        '
        Me.DataGridTextBoxColumn29.Width = 75
        '
        'DataGridTextBoxColumn30
        '
        Me.DataGridTextBoxColumn30.Width = 75
        '
        'DataGridTextBoxColumn31
        '
        Me.DataGridTextBoxColumn31.Width = 75
        '
        'DataGridTextBoxColumn32
        '
        Me.DataGridTextBoxColumn32.Width = 75
        '
        'DataGridTextBoxColumn1
        '
        Me.DataGridTextBoxColumn1.Width = 75
        '
        'DataGridTextBoxColumn4
        '
        Me.DataGridTextBoxColumn4.Width = 75
        '
        'DataGridTextBoxColumn6
        '
        Me.DataGridTextBoxColumn6.Width = 75
        '
        'DataGridTextBoxColumn7
        '
        Me.DataGridTextBoxColumn7.Width = 75
        '
        'DataGridTextBoxColumn8
        '
        Me.DataGridTextBoxColumn8.Width = 75
        '
        'DataGridTextBoxColumn10
        '
        Me.DataGridTextBoxColumn10.Width = 75
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.DataGrid = Me.DataGrid1
        Me.DataGridTableStyle1.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.dgc_company_name, Me.dgc_city})
        Me.DataGridTableStyle1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridTableStyle1.MappingName = "customers_company"
        '
        'dgc_company_name
        '
        Me.dgc_company_name.HeaderText = "公司名称"
        Me.dgc_company_name.MappingName = "company_name"
        Me.dgc_company_name.Width = 75
        '
        'dgc_city
        '
        Me.dgc_city.HeaderText = "城市"
        Me.dgc_city.MappingName = "city"
        Me.dgc_city.Width = 75
        '
        'DataGrid1
        '
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(0, 72)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.Size = New System.Drawing.Size(944, 437)
        Me.DataGrid1.TabIndex = 1
        Me.DataGrid1.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.dgts_customers, Me.dgts_customers_small, Me.DataGridTableStyle1})
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lbl_total)
        Me.Panel2.Controls.Add(Me.lbl_page_tip)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.cb_page)
        Me.Panel2.Controls.Add(Me.lk_first)
        Me.Panel2.Controls.Add(Me.lk_previous)
        Me.Panel2.Controls.Add(Me.lk_next)
        Me.Panel2.Controls.Add(Me.lk_last)
        Me.Panel2.Controls.Add(Me.cb_tiao_page)
        Me.Panel2.Controls.Add(Me.lk_down_page)
        Me.Panel2.Controls.Add(Me.bt_add)
        Me.Panel2.Controls.Add(Me.bt_edit)
        Me.Panel2.Controls.Add(Me.bt_del)
        Me.Panel2.Controls.Add(Me.bt_seek)
        Me.Panel2.Controls.Add(Me.bt_print)
        Me.Panel2.Controls.Add(Me.bt_out_excel)
        Me.Panel2.Controls.Add(Me.bt_refresh)
        Me.Panel2.Controls.Add(Me.bt_select)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.bt_close)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 509)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(944, 72)
        Me.Panel2.TabIndex = 2
        '
        'lbl_total
        '
        Me.lbl_total.AutoSize = True
        Me.lbl_total.Location = New System.Drawing.Point(10, 12)
        Me.lbl_total.Name = "lbl_total"
        Me.lbl_total.TabIndex = 0
        Me.lbl_total.Text = "共 0 条"
        '
        'lbl_page_tip
        '
        Me.lbl_page_tip.AutoSize = True
        Me.lbl_page_tip.Location = New System.Drawing.Point(80, 12)
        Me.lbl_page_tip.Name = "lbl_page_tip"
        Me.lbl_page_tip.TabIndex = 1
        Me.lbl_page_tip.Text = "第 1 页 / 共 0 页"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(200, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "每页"
        '
        'cb_page
        '
        Me.cb_page.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_page.Location = New System.Drawing.Point(235, 8)
        Me.cb_page.Name = "cb_page"
        Me.cb_page.Size = New System.Drawing.Size(50, 21)
        Me.cb_page.TabIndex = 3
        '
        'lk_first
        '
        Me.lk_first.AutoSize = True
        Me.lk_first.Location = New System.Drawing.Point(300, 12)
        Me.lk_first.Name = "lk_first"
        Me.lk_first.TabIndex = 4
        Me.lk_first.Text = "首页"
        '
        'lk_previous
        '
        Me.lk_previous.AutoSize = True
        Me.lk_previous.Location = New System.Drawing.Point(340, 12)
        Me.lk_previous.Name = "lk_previous"
        Me.lk_previous.TabIndex = 5
        Me.lk_previous.Text = "上一页"
        '
        'lk_next
        '
        Me.lk_next.AutoSize = True
        Me.lk_next.Location = New System.Drawing.Point(395, 12)
        Me.lk_next.Name = "lk_next"
        Me.lk_next.TabIndex = 6
        Me.lk_next.Text = "下一页"
        '
        'lk_last
        '
        Me.lk_last.AutoSize = True
        Me.lk_last.Location = New System.Drawing.Point(450, 12)
        Me.lk_last.Name = "lk_last"
        Me.lk_last.TabIndex = 7
        Me.lk_last.Text = "末页"
        '
        'cb_tiao_page
        '
        Me.cb_tiao_page.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_tiao_page.Location = New System.Drawing.Point(490, 8)
        Me.cb_tiao_page.Name = "cb_tiao_page"
        Me.cb_tiao_page.Size = New System.Drawing.Size(50, 21)
        Me.cb_tiao_page.TabIndex = 8
        '
        'lk_down_page
        '
        Me.lk_down_page.AutoSize = True
        Me.lk_down_page.Location = New System.Drawing.Point(550, 12)
        Me.lk_down_page.Name = "lk_down_page"
        Me.lk_down_page.TabIndex = 9
        Me.lk_down_page.Text = "跳转"
        '
        'bt_add
        '
        Me.bt_add.Location = New System.Drawing.Point(10, 36)
        Me.bt_add.Name = "bt_add"
        Me.bt_add.Size = New System.Drawing.Size(71, 23)
        Me.bt_add.TabIndex = 10
        Me.bt_add.Text = "添加"
        '
        'bt_edit
        '
        Me.bt_edit.Location = New System.Drawing.Point(88, 36)
        Me.bt_edit.Name = "bt_edit"
        Me.bt_edit.Size = New System.Drawing.Size(71, 23)
        Me.bt_edit.TabIndex = 11
        Me.bt_edit.Text = "修改"
        '
        'bt_del
        '
        Me.bt_del.Location = New System.Drawing.Point(166, 36)
        Me.bt_del.Name = "bt_del"
        Me.bt_del.Size = New System.Drawing.Size(71, 23)
        Me.bt_del.TabIndex = 12
        Me.bt_del.Text = "删除"
        '
        'bt_seek
        '
        Me.bt_seek.Location = New System.Drawing.Point(244, 36)
        Me.bt_seek.Name = "bt_seek"
        Me.bt_seek.Size = New System.Drawing.Size(71, 23)
        Me.bt_seek.TabIndex = 13
        Me.bt_seek.Text = "查找"
        '
        'bt_print
        '
        Me.bt_print.Location = New System.Drawing.Point(322, 36)
        Me.bt_print.Name = "bt_print"
        Me.bt_print.Size = New System.Drawing.Size(71, 23)
        Me.bt_print.TabIndex = 14
        Me.bt_print.Text = "打印"
        '
        'bt_out_excel
        '
        Me.bt_out_excel.Location = New System.Drawing.Point(400, 36)
        Me.bt_out_excel.Name = "bt_out_excel"
        Me.bt_out_excel.Size = New System.Drawing.Size(71, 23)
        Me.bt_out_excel.TabIndex = 15
        Me.bt_out_excel.Text = "导出Excel"
        '
        'bt_refresh
        '
        Me.bt_refresh.Location = New System.Drawing.Point(478, 36)
        Me.bt_refresh.Name = "bt_refresh"
        Me.bt_refresh.Size = New System.Drawing.Size(71, 23)
        Me.bt_refresh.TabIndex = 16
        Me.bt_refresh.Text = "刷新"
        '
        'bt_select
        '
        Me.bt_select.Location = New System.Drawing.Point(556, 36)
        Me.bt_select.Name = "bt_select"
        Me.bt_select.Size = New System.Drawing.Size(71, 23)
        Me.bt_select.TabIndex = 17
        Me.bt_select.Text = "选择"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(634, 36)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(71, 23)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "Button1"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(712, 36)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(71, 23)
        Me.Button2.TabIndex = 19
        Me.Button2.Text = "Button2"
        '
        'bt_close
        '
        Me.bt_close.Location = New System.Drawing.Point(790, 36)
        Me.bt_close.Name = "bt_close"
        Me.bt_close.Size = New System.Drawing.Size(71, 23)
        Me.bt_close.TabIndex = 20
        Me.bt_close.Text = "关闭"
        '
        'customers
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(944, 581)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "customers"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "客户列表"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents lbl_total As System.Windows.Forms.Label
    Friend WithEvents lbl_page_tip As System.Windows.Forms.Label
    Friend WithEvents cb_page As System.Windows.Forms.ComboBox
    Friend WithEvents lk_last As System.Windows.Forms.LinkLabel
    Friend WithEvents lk_next As System.Windows.Forms.LinkLabel
    Friend WithEvents lk_previous As System.Windows.Forms.LinkLabel
    Friend WithEvents lk_first As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bt_add As System.Windows.Forms.Button
    Friend WithEvents bt_print As System.Windows.Forms.Button
    Friend WithEvents bt_out_excel As System.Windows.Forms.Button
    Friend WithEvents bt_close As System.Windows.Forms.Button
    Friend WithEvents bt_refresh As System.Windows.Forms.Button
    Friend WithEvents bt_del As System.Windows.Forms.Button
    Friend WithEvents bt_edit As System.Windows.Forms.Button
    Friend WithEvents bt_seek As System.Windows.Forms.Button
    Friend WithEvents bt_select As System.Windows.Forms.Button
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents dgc_company_name As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgc_city As System.Windows.Forms.DataGridTextBoxColumn
End Class
