<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Modem
  Inherits System.Windows.Forms.Form

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Modem))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Yazdir = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Onizleme = New System.Windows.Forms.Button()
        Me.listesil = New System.Windows.Forms.Button()
        Me.TelNo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GsmDurum = New System.Windows.Forms.TextBox()
        Me.GSMListe = New System.Windows.Forms.DataGridView()
        Me.GSMistadi = New System.Windows.Forms.TextBox()
        Me.IletisimSon = New System.Windows.Forms.Button()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.IstasyonBaglan = New System.Windows.Forms.Button()
        Me.MyPrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ModemBag = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PortNo = New System.Windows.Forms.ComboBox()
        Me.C1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        CType(Me.GSMListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Yazdir
        '
        Me.Yazdir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Yazdir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Yazdir.Font = New System.Drawing.Font(lang.getMsg(467), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Yazdir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Yazdir.Location = New System.Drawing.Point(13, 57)
        Me.Yazdir.Name = lang.getMsg(4189)
        Me.Yazdir.Size = New System.Drawing.Size(97, 41)
        Me.Yazdir.TabIndex = 99
        Me.Yazdir.Text = lang.getMsg(4189)
        Me.Yazdir.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Onizleme)
        Me.Panel1.Controls.Add(Me.Yazdir)
        Me.Panel1.Controls.Add(Me.listesil)
        Me.Panel1.Location = New System.Drawing.Point(285, 429)
        Me.Panel1.Name = lang.getMsg(2492)
        Me.Panel1.Size = New System.Drawing.Size(133, 168)
        Me.Panel1.TabIndex = 113
        '
        'Onizleme
        '
        Me.Onizleme.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Onizleme.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Onizleme.Font = New System.Drawing.Font(lang.getMsg(467), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Onizleme.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Onizleme.Location = New System.Drawing.Point(13, 104)
        Me.Onizleme.Name = lang.getMsg(4134)
        Me.Onizleme.Size = New System.Drawing.Size(97, 56)
        Me.Onizleme.TabIndex = 100
        Me.Onizleme.Text = lang.getMsg(4151)
        Me.Onizleme.UseVisualStyleBackColor = True
        '
        'listesil
        '
        Me.listesil.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.listesil.Cursor = System.Windows.Forms.Cursors.Hand
        Me.listesil.Font = New System.Drawing.Font(lang.getMsg(467), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.listesil.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listesil.Location = New System.Drawing.Point(13, 10)
        Me.listesil.Name = lang.getMsg(4221)
        Me.listesil.Size = New System.Drawing.Size(97, 41)
        Me.listesil.TabIndex = 98
        Me.listesil.Text = lang.getMsg(4238)
        Me.listesil.UseVisualStyleBackColor = True
        '
        'TelNo
        '
        Me.TelNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TelNo.BackColor = System.Drawing.Color.White
        Me.TelNo.Font = New System.Drawing.Font(lang.getMsg(467), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TelNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TelNo.Location = New System.Drawing.Point(24, 27)
        Me.TelNo.MaxLength = 35
        Me.TelNo.Name = lang.getMsg(4895)
        Me.TelNo.Size = New System.Drawing.Size(209, 23)
        Me.TelNo.TabIndex = 100
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(lang.getMsg(467), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(7, 529)
        Me.Label1.Name = lang.getMsg(2805)
        Me.Label1.Size = New System.Drawing.Size(133, 18)
        Me.Label1.TabIndex = 112
        Me.Label1.Text = lang.getMsg(4382)
        '
        'GsmDurum
        '
        Me.GsmDurum.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GsmDurum.BackColor = System.Drawing.Color.White
        Me.GsmDurum.Font = New System.Drawing.Font(lang.getMsg(467), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GsmDurum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GsmDurum.Location = New System.Drawing.Point(7, 550)
        Me.GsmDurum.MaxLength = 35
        Me.GsmDurum.Name = lang.getMsg(4350)
        Me.GsmDurum.ReadOnly = True
        Me.GsmDurum.Size = New System.Drawing.Size(209, 23)
        Me.GsmDurum.TabIndex = 111
        '
        'GSMListe
        '
        Me.GSMListe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.GSMListe.BackgroundColor = System.Drawing.SystemColors.Control
        Me.GSMListe.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GSMListe.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Sunken
        Me.GSMListe.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.GSMListe.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font(lang.getMsg(4407), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GSMListe.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GSMListe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GSMListe.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.C1, Me.C2, Me.C3, Me.C4, Me.C5, Me.C6, Me.C8, Me.C9, Me.C10, Me.C11})
        Me.GSMListe.GridColor = System.Drawing.Color.Silver
        Me.GSMListe.Location = New System.Drawing.Point(13, 6)
        Me.GSMListe.Name = lang.getMsg(4434)
        Me.GSMListe.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.Font = New System.Drawing.Font(lang.getMsg(4407), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GSMListe.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GSMListe.RowHeadersVisible = False
        Me.GSMListe.RowHeadersWidth = 4
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font(lang.getMsg(4407), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GSMListe.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.GSMListe.RowTemplate.Height = 26
        Me.GSMListe.Size = New System.Drawing.Size(870, 416)
        Me.GSMListe.TabIndex = 107
        '
        'GSMistadi
        '
        Me.GSMistadi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GSMistadi.BackColor = System.Drawing.Color.White
        Me.GSMistadi.Font = New System.Drawing.Font(lang.getMsg(467), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GSMistadi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GSMistadi.Location = New System.Drawing.Point(24, 74)
        Me.GSMistadi.MaxLength = 35
        Me.GSMistadi.Name = lang.getMsg(4876)
        Me.GSMistadi.ReadOnly = True
        Me.GSMistadi.Size = New System.Drawing.Size(209, 23)
        Me.GSMistadi.TabIndex = 101
        '
        'IletisimSon
        '
        Me.IletisimSon.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.IletisimSon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IletisimSon.Font = New System.Drawing.Font(lang.getMsg(467), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.IletisimSon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IletisimSon.Location = New System.Drawing.Point(136, 103)
        Me.IletisimSon.Name = lang.getMsg(4688)
        Me.IletisimSon.Size = New System.Drawing.Size(97, 41)
        Me.IletisimSon.TabIndex = 105
        Me.IletisimSon.Text = lang.getMsg(2073)
        Me.IletisimSon.UseVisualStyleBackColor = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject(lang.getMsg(4999)), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = lang.getMsg(5048)
        Me.PrintPreviewDialog1.Visible = False
        '
        'IstasyonBaglan
        '
        Me.IstasyonBaglan.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.IstasyonBaglan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IstasyonBaglan.Font = New System.Drawing.Font(lang.getMsg(467), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.IstasyonBaglan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IstasyonBaglan.Location = New System.Drawing.Point(24, 103)
        Me.IstasyonBaglan.Name = lang.getMsg(4711)
        Me.IstasyonBaglan.Size = New System.Drawing.Size(97, 41)
        Me.IstasyonBaglan.TabIndex = 104
        Me.IstasyonBaglan.Text = lang.getMsg(4740)
        Me.IstasyonBaglan.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(lang.getMsg(467), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(21, 6)
        Me.Label3.Name = lang.getMsg(2734)
        Me.Label3.Size = New System.Drawing.Size(293, 18)
        Me.Label3.TabIndex = 103
        Me.Label3.Text = lang.getMsg(4788)
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(lang.getMsg(467), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(21, 53)
        Me.Label2.Name = lang.getMsg(2781)
        Me.Label2.Size = New System.Drawing.Size(104, 18)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = lang.getMsg(4471)
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.IletisimSon)
        Me.Panel2.Controls.Add(Me.IstasyonBaglan)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.GSMistadi)
        Me.Panel2.Controls.Add(Me.TelNo)
        Me.Panel2.Location = New System.Drawing.Point(487, 428)
        Me.Panel2.Name = lang.getMsg(773)
        Me.Panel2.Size = New System.Drawing.Size(325, 168)
        Me.Panel2.TabIndex = 114
        '
        'ModemBag
        '
        Me.ModemBag.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ModemBag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ModemBag.Font = New System.Drawing.Font(lang.getMsg(467), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ModemBag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ModemBag.Location = New System.Drawing.Point(7, 477)
        Me.ModemBag.Name = lang.getMsg(4906)
        Me.ModemBag.Size = New System.Drawing.Size(97, 41)
        Me.ModemBag.TabIndex = 110
        Me.ModemBag.Text = lang.getMsg(4923)
        Me.ModemBag.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font(lang.getMsg(467), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Navy
        Me.Label19.Location = New System.Drawing.Point(23, 428)
        Me.Label19.Name = lang.getMsg(3705)
        Me.Label19.Size = New System.Drawing.Size(71, 18)
        Me.Label19.TabIndex = 109
        Me.Label19.Text = lang.getMsg(3720)
        '
        'PortNo
        '
        Me.PortNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PortNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PortNo.Font = New System.Drawing.Font(lang.getMsg(467), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.PortNo.ForeColor = System.Drawing.Color.Red
        Me.PortNo.FormattingEnabled = True
        Me.PortNo.Location = New System.Drawing.Point(21, 449)
        Me.PortNo.Name = lang.getMsg(2995)
        Me.PortNo.Size = New System.Drawing.Size(74, 22)
        Me.PortNo.TabIndex = 108
        '
        'C1
        '
        Me.C1.Frozen = True
        Me.C1.HeaderText = lang.getMsg(4451)
        Me.C1.MinimumWidth = 7
        Me.C1.Name = lang.getMsg(4466)
        Me.C1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.C1.Width = 34
        '
        'C2
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Red
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        Me.C2.DefaultCellStyle = DataGridViewCellStyle4
        Me.C2.Frozen = True
        Me.C2.HeaderText = lang.getMsg(4471)
        Me.C2.MaxInputLength = 30
        Me.C2.Name = lang.getMsg(4496)
        Me.C2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.C2.Width = 180
        '
        'C3
        '
        Me.C3.Frozen = True
        Me.C3.HeaderText = lang.getMsg(4501)
        Me.C3.MaxInputLength = 4
        Me.C3.Name = lang.getMsg(4516)
        Me.C3.ReadOnly = True
        Me.C3.Width = 50
        '
        'C4
        '
        Me.C4.Frozen = True
        Me.C4.HeaderText = lang.getMsg(2818)
        Me.C4.MaxInputLength = 3
        Me.C4.Name = lang.getMsg(4521)
        Me.C4.ReadOnly = True
        Me.C4.Width = 40
        '
        'C5
        '
        Me.C5.Frozen = True
        Me.C5.HeaderText = lang.getMsg(2794)
        Me.C5.MaxInputLength = 3
        Me.C5.Name = lang.getMsg(4526)
        Me.C5.ReadOnly = True
        Me.C5.Width = 44
        '
        'C6
        '
        Me.C6.Frozen = True
        Me.C6.HeaderText = lang.getMsg(4531)
        Me.C6.MaxInputLength = 5
        Me.C6.Name = lang.getMsg(4546)
        Me.C6.ReadOnly = True
        Me.C6.Width = 70
        '
        'C8
        '
        Me.C8.Frozen = True
        Me.C8.HeaderText = lang.getMsg(4551)
        Me.C8.MaxInputLength = 18
        Me.C8.Name = lang.getMsg(4618)
        Me.C8.ReadOnly = True
        Me.C8.Width = 115
        '
        'C9
        '
        Me.C9.HeaderText = lang.getMsg(4585)
        Me.C9.MaxInputLength = 24
        Me.C9.Name = lang.getMsg(4642)
        Me.C9.Width = 120
        '
        'C10
        '
        Me.C10.HeaderText = lang.getMsg(4623)
        Me.C10.MaxInputLength = 4
        Me.C10.Name = lang.getMsg(4666)
        Me.C10.Width = 60
        '
        'C11
        '
        Me.C11.HeaderText = lang.getMsg(4647)
        Me.C11.MaxInputLength = 8
        Me.C11.Name = lang.getMsg(11671)
        Me.C11.Width = 90
        '
        'Modem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(890, 603)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GsmDurum)
        Me.Controls.Add(Me.GSMListe)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ModemBag)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.PortNo)
        Me.Name = lang.getMsg(5170)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = lang.getMsg(5170)
        Me.Panel1.ResumeLayout(False)
        CType(Me.GSMListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
  Friend WithEvents Yazdir As System.Windows.Forms.Button
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents Onizleme As System.Windows.Forms.Button
  Friend WithEvents listesil As System.Windows.Forms.Button
  Friend WithEvents TelNo As System.Windows.Forms.TextBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents GsmDurum As System.Windows.Forms.TextBox
  Private WithEvents GSMListe As System.Windows.Forms.DataGridView
  Friend WithEvents GSMistadi As System.Windows.Forms.TextBox
  Friend WithEvents IletisimSon As System.Windows.Forms.Button
  Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
  Friend WithEvents IstasyonBaglan As System.Windows.Forms.Button
  Private WithEvents MyPrintDocument As System.Drawing.Printing.PrintDocument
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents ModemBag As System.Windows.Forms.Button
  Friend WithEvents Label19 As System.Windows.Forms.Label
  Friend WithEvents PortNo As System.Windows.Forms.ComboBox
  Friend WithEvents C1 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents C2 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents C3 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents C4 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents C5 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents C6 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents C8 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents C9 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents C10 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents C11 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
