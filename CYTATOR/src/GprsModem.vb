Imports System.Net
Imports System.Net.Sockets

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class GprsModem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Components placed in this container are disposed together with it, so non-visual parts such
    ''' as the timers, the ErrorProvider and the print objects should be added here rather than
    ''' created loose.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every WithEvents field rewires its Handles-clause handlers on assignment: putting a new
    ''' instance in one detaches the handlers from the old object, so replacing a control here
    ''' silently stops the old one from raising events into this form.
    ''' </summary>
    Friend WithEvents Mesaj As System.Windows.Forms.Label
    ''' <summary>
    ''' Mesaj is the first of the controls built at the very end of InitializeComponent, after the
    ''' first PerformLayout. They are added to DurumAkisi on the Cihaz Durumu page in the order of
    ''' that final array, not in the order of these declarations. Each one that is not a ButtonBase
    ''' is preceded by a label showing its Name.
    ''' </summary>
    Friend WithEvents TxtDosyaAdi As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' PilVoltaj, like the other labels in this late group, gets no Text when created and leaves
    ''' AutoSize at its False default, so it keeps the default Label size until code changes it.
    ''' </summary>
    Friend WithEvents PilVoltaj As System.Windows.Forms.Label
    Friend WithEvents Blok As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    ''' <summary>
    ''' PilDurumu keeps the ProgressBar defaults, Minimum 0 and Maximum 100. Its Value must stay in
    ''' that range: assigning 120 throws ArgumentOutOfRangeException rather than clamping. The same
    ''' applies to Veribar and HafizaDurum.
    ''' </summary>
    Friend WithEvents PilDurumu As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Veribar As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents HafizaDurum As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' Being a Button, VeriOku is added to the status page without a name label, and its own Text
    ''' "VeriOku" serves as its caption. It is a separate control from VeriOkuButton on the Ayar
    ''' Yükleme page.
    ''' </summary>
    Friend WithEvents VeriOku As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents AsiriYagis As System.Windows.Forms.Label
    ''' <summary>
    ''' Buton_Temizle hides this label together with Label3. Labels are not targets of the
    ''' name-labelling loop, so hiding it leaves no caption behind.
    ''' </summary>
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' SonTarih, KurTar, PLVTar and VerTar1 are Labels, not buttons. The DurumAkisi loop skips only
    ''' ButtonBase, so each of them still gets a second label carrying its Name just before it.
    ''' </summary>
    Friend WithEvents SonTarih As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents KurTar As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PLVTar As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents VerTar1 As System.Windows.Forms.Label
    ''' <summary>
    ''' AktarDurdur is created with AutoSize, so its width follows its Text.
    ''' </summary>
    Friend WithEvents AktarDurdur As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents HDeger As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    ''' <summary>
    ''' An ErrorProvider draws its icon beside the control named in each SetError call, and the icon
    ''' stays until that control's error is cleared.
    ''' </summary>
    Friend WithEvents HataMesaj As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' The five designer pages sit at tab indexes 0 to 4 (AnaMenu1, Modem1, TabEthernet, TabDurum,
    ''' TabIstasyonlar). IstasyonSayfasi, AyarSayfasi and DurumSayfasi are appended after the first
    ''' layout pass, at indexes 5, 6 and 7. MenuStrip1 is added to the form after this control, so
    ''' the menu strip takes its top band first and this Fill-docked control gets the rest.
    ''' </summary>
    Friend WithEvents TabMenu As System.Windows.Forms.TabControl
    ''' <summary>
    ''' AnaMenu1 is at index 0 and TabMenu.SelectedIndex is 0, so the form opens on this page. Its
    ''' flow panel holds the controls used by Buton_Kurulum_Click, Buton_Temizle and the datagrid
    ''' click handler.
    ''' </summary>
    Friend WithEvents AnaMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents Reset2 As System.Windows.Forms.Button
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents ResSifre As System.Windows.Forms.TextBox
    Friend WithEvents Reset As System.Windows.Forms.Button
    Friend WithEvents Gsmson As System.Windows.Forms.Button
    Friend WithEvents Sifreyukle As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents YeniSifre As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ToplamMiktar As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ToplamDamla As System.Windows.Forms.Label
    Friend WithEvents DamlaSay As System.Windows.Forms.Label
    ''' <summary>
    ''' Panel1 is not a TextBox, ComboBox, NumericUpDown or ProgressBar, so the labelling loop gives
    ''' it no caption. No size or children are set for it, so it takes the default Panel size in the
    ''' flow.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' TextBox1 is the only input on the Durum page that starts with text, "1". Like its
    ''' neighbours, it gets a label reading its own Name.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Tipi As System.Windows.Forms.Label
    Friend WithEvents SeriNo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' Birim has no Items added and keeps the default DropDown style. Its list is empty until
    ''' filled, and the user can still type any text into it.
    ''' </summary>
    Friend WithEvents Birim As System.Windows.Forms.ComboBox
    Friend WithEvents IstIsim As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Istasyom As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Havza As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Bolge As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PLVOku As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents EskiSifre As System.Windows.Forms.TextBox
    Friend WithEvents DosyaAc As System.Windows.Forms.Button
    Friend WithEvents Yardim As System.Windows.Forms.Button
    Friend WithEvents Sifregir As System.Windows.Forms.Button
    Friend WithEvents Yukle As System.Windows.Forms.Button
    Friend WithEvents Sifrelbl As System.Windows.Forms.Label
    Friend WithEvents Sifre As System.Windows.Forms.TextBox
    Friend WithEvents BilgiYukle As System.Windows.Forms.Button
    ''' <summary>
    ''' PrintPage is wired to MyPrintDocument_PrintPage. The document raises this event once per
    ''' page while printing or previewing, and raises it again only while the handler sets
    ''' e.HasMorePages to True.
    ''' </summary>
    Friend WithEvents MyPrintDocument As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' The preview dialog renders by raising PrintPage on the PrintDocument in its Document
    ''' property. InitializeComponent leaves Document unset.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    ''' <summary>
    ''' These are Windows Forms timers (ModemBaglan, Modemtime, DataAktar, and below ilkSetup and
    ''' Gelenip), so Tick always runs on the UI thread and may touch controls directly. A Tick
    ''' handler that blocks, such as waiting on a socket, freezes the form. Ticks do not overlap
    ''' unless the handler pumps messages itself.
    ''' </summary>
    Friend WithEvents ModemBaglan As System.Windows.Forms.Timer
    Friend WithEvents Modemtime As System.Windows.Forms.Timer
    Friend WithEvents DataAktar As System.Windows.Forms.Timer
    ''' <summary>
    ''' On this page, the labelling loop captions the text boxes and bar_yukleme. Its buttons, check
    ''' boxes, labels, link label and Yuklemegrid get no caption.
    ''' </summary>
    Friend WithEvents Modem1 As System.Windows.Forms.TabPage
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Onizleme As System.Windows.Forms.Button
    Friend WithEvents Yazdir As System.Windows.Forms.Button
    Friend WithEvents listesil As System.Windows.Forms.Button
    Friend WithEvents GSMListe As System.Windows.Forms.DataGridView
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents IletisimSon As System.Windows.Forms.Button
    Friend WithEvents IstasyonBaglan As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GSMistadi As System.Windows.Forms.TextBox
    Friend WithEvents TelNo As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Field order here does not set column order in GSMListe; C3 is declared after C11 and C13
    ''' sits between C6 and C7. Code that reads cells by index depends on the order the columns are
    ''' added to the grid, not on these names.
    ''' </summary>
    Friend WithEvents C1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ilkSetup As System.Windows.Forms.Timer
    Friend WithEvents lebane As System.Windows.Forms.Label
    Friend WithEvents PortNo As System.Windows.Forms.TextBox
    Friend WithEvents Gelenip As System.Windows.Forms.Timer
    Friend WithEvents GPRSMesaj As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Button1 ("Mesaj Al") is the first control on IstasyonAkisi, and its Click runs
    ''' Button1_Click. Button2 ("Durdur") follows it with its own handler.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DurumLab As System.Windows.Forms.Label
    Friend WithEvents DurumZaman As System.Windows.Forms.TextBox
    Friend WithEvents Pcipcek2 As System.Windows.Forms.CheckBox
    Friend WithEvents PCipcek1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents PCIPno2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents GSMCek As System.Windows.Forms.CheckBox
    Friend WithEvents GPRSCek As System.Windows.Forms.CheckBox
    Friend WithEvents GPRSSifre As System.Windows.Forms.TextBox
    Friend WithEvents KullaniciAdi As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PDPIsmi As System.Windows.Forms.TextBox
    Friend WithEvents GSMIPNo As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PCPortNo As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Telcek4 As System.Windows.Forms.CheckBox
    Friend WithEvents GSMPort As System.Windows.Forms.TextBox
    Friend WithEvents Telcek3 As System.Windows.Forms.CheckBox
    Friend WithEvents TelAlrmYukle As System.Windows.Forms.Button
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    ''' <summary>
    ''' TelYukle ("Telefon Yükle") is the first button on AyarAkisi, and Click runs TelYukle_Click.
    ''' It is unrelated to the TelYukleLabel text box in Tel_girPanel.
    ''' </summary>
    Friend WithEvents TelYukle As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents PLVPuk1 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents PLVPin1 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents PLVtel As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents AlarmYag As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Tel4 As System.Windows.Forms.TextBox
    Friend WithEvents Tel3 As System.Windows.Forms.TextBox
    Friend WithEvents PCIPno1 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents ZamanAralik As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    ' Controls and components that the code uses.
    Friend WithEvents TabEthernet As System.Windows.Forms.TabPage
    ''' <summary>
    ''' TabDurum ("Durum", index 3) is a different page from DurumSayfasi ("Cihaz Durumu", index 7).
    ''' The two pages hold different controls.
    ''' </summary>
    Friend WithEvents TabDurum As System.Windows.Forms.TabPage
    ''' <summary>
    ''' KisiListesi is the first child here and has a flow break, so the GPRS fields and labels
    ''' start on the row below the grid.
    ''' </summary>
    Friend WithEvents TabIstasyonlar As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The labelling loop in InitializeComponent walks these five flow panels. For each input it
    ''' adds a name label at the end and then moves it to the input's own child index, which shifts
    ''' the input one place later. For example, children [A, B] with A a TextBox become [A, B, L],
    ''' then [L, A, B]. ToList takes a copy first; enumerating Controls directly while adding to it
    ''' would throw InvalidOperationException.
    ''' </summary>
    Friend WithEvents AkisAnaMenu1 As System.Windows.Forms.FlowLayoutPanel
    ''' <summary>
    ''' AutoScroll on each of these flow panels lets its page scroll when the children overflow,
    ''' instead of clipping them.
    ''' </summary>
    Friend WithEvents AkisModem1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents AkisEthernet As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents AkisDurum As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents AkisIstasyonlar As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents txt_IP As System.Windows.Forms.TextBox
    Friend WithEvents txt_PORT As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Buton_Kurulum_Click disables this button at its start. It enables it again only on the
    ''' blank-input exit or when Connect throws, so it stays disabled after a successful Connect. If
    ''' no grid row was clicked, SelectedRowIndex is Nothing, and CInt turns that into 0 for link.
    ''' </summary>
    Friend WithEvents Buton_Kurulum As System.Windows.Forms.Button
    Friend WithEvents COMPortu As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Filled from the UrlAddress cell through TryCast. A cell holding a non-string value gives
    ''' Nothing, and assigning Nothing to TextBox.Text leaves the box empty.
    ''' </summary>
    Friend WithEvents Text_UrlAddress As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Buton_Kurulum_Click does not check this field. Only Text_UrlAddress and Text_GsmPasswd
    ''' decide whether setup proceeds.
    ''' </summary>
    Friend WithEvents Text_GsmNumber As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This box receives CInt of the GsmPasswd cell. Text "0042" becomes "42". Since CInt rounds
    ''' halves to even, 12.5 becomes 12 and 13.5 becomes 14.
    ''' </summary>
    Friend WithEvents Text_GsmPasswd As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The click handler reads cells by the column names UrlAddress, GsmNumber and GsmPasswd, so
    ''' renaming a column breaks it. A header click gives RowIndex -1; Rows(-1) then throws, and the
    ''' Try swallows it. On the empty new-row line every Value is Nothing, so the password becomes
    ''' "0", which is enough to pass the blank check in Buton_Kurulum_Click.
    ''' </summary>
    Friend WithEvents datagrid As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Click runs Buton_Temizle. That handler resets ModemServerPort to 0 and ModemNetwork to
    ''' "PortNumberGsm" and clears the PortInputControl and UnitIdControl flags, along with
    ''' resetting the controls.
    ''' </summary>
    Friend WithEvents Temizle As System.Windows.Forms.Button
    ''' <summary>
    ''' Liste_GprsAyar is multiline with a vertical scroll bar at 400 by 80. Buton_Temizle empties
    ''' it with Clear.
    ''' </summary>
    Friend WithEvents Liste_GprsAyar As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The eight settings boxes start editable, because ReadOnly defaults to False. Only
    ''' Buton_Temizle makes them read-only, so before the first clear the user can type into them.
    ''' </summary>
    Friend WithEvents Text_IpAdres As System.Windows.Forms.TextBox
    Friend WithEvents Text_NetMask As System.Windows.Forms.TextBox
    Friend WithEvents Text_Gateway As System.Windows.Forms.TextBox
    Friend WithEvents Text_Dns1 As System.Windows.Forms.TextBox
    Friend WithEvents Text_Dns2 As System.Windows.Forms.TextBox
    Friend WithEvents Text_GprsPort As System.Windows.Forms.TextBox
    Friend WithEvents Text_GprsPassword As System.Windows.Forms.TextBox
    Friend WithEvents Text_GprsDns As System.Windows.Forms.TextBox
    Friend WithEvents comboBox_Type As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Buton_Temizle sets Value to 0, the bar's default Minimum, so the reset never falls outside
    ''' the 0 to 100 range.
    ''' </summary>
    Friend WithEvents PictureProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Buton_Refresh As System.Windows.Forms.Button
    ''' <summary>
    ''' Buton_Temizle both hides this button and empties its Text. Since AutoSize is on, it shrinks
    ''' to its padding until new text is set.
    ''' </summary>
    Friend WithEvents Buton_Sil As System.Windows.Forms.Button
    Friend WithEvents Button_Save As System.Windows.Forms.Button
    ''' <summary>
    ''' A NumericUpDown defaults to Minimum 0 and Maximum 100, and none is set here. Assigning a
    ''' port such as 8080 to Value throws ArgumentOutOfRangeException unless Maximum is raised
    ''' first.
    ''' </summary>
    Friend WithEvents NumericUpDown_URLPortu As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Buton_Temizle sets Enabled on this box rather than ReadOnly. It stays usable while the
    ''' neighbouring fields are made read-only.
    ''' </summary>
    Friend WithEvents Text_PasswordAdm As System.Windows.Forms.TextBox
    Friend WithEvents Text_Name As System.Windows.Forms.TextBox
    Friend WithEvents Button_ModemOpen As System.Windows.Forms.Button
    Friend WithEvents TextBox_GprsBaglanti As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_PortGsm As System.Windows.Forms.TextBox
    Friend WithEvents Text_GprsApn As System.Windows.Forms.TextBox
    Friend WithEvents comboBox_GprsMode As System.Windows.Forms.ComboBox
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    ''' <summary>
    ''' Buton_Temizle makes this box read-only and clears UnitIdControl in the same pass, so the
    ''' flag and the box's state are reset together.
    ''' </summary>
    Friend WithEvents Text_UnitId As System.Windows.Forms.TextBox
    Friend WithEvents Text_PhoneNumber As System.Windows.Forms.TextBox
    Friend WithEvents Text_Operator As System.Windows.Forms.TextBox
    Friend WithEvents Text_Revision As System.Windows.Forms.TextBox
    Friend WithEvents Text_BackupBattery As System.Windows.Forms.TextBox
    Friend WithEvents Text_Signal As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents Text_GprsPortu As System.Windows.Forms.TextBox
    Friend WithEvents Text_Imei As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Buton_Temizle empties and hides Text_lac and Text_cId along with Label_Lac and Label_CId.
    ''' The "Text_lac" and "Text_cId" captions added by the labelling loop are separate controls and
    ''' keep their visibility. The same holds for the other inputs it hides.
    ''' </summary>
    Friend WithEvents Text_lac As System.Windows.Forms.TextBox
    Friend WithEvents Text_Imsi As System.Windows.Forms.TextBox
    Friend WithEvents Text_cId As System.Windows.Forms.TextBox
    Friend WithEvents Label_Lac As System.Windows.Forms.Label
    Friend WithEvents Label_CId As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Gsm As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Click runs TMemodembagla_Click. btn_gprs_basla and btn_gprs_close below are wired to their
    ''' own Click handlers in the same block.
    ''' </summary>
    Friend WithEvents TMemodembagla As System.Windows.Forms.Button
    Friend WithEvents btn_gprs_basla As System.Windows.Forms.Button
    Friend WithEvents btn_gprs_close As System.Windows.Forms.Button
    Friend WithEvents lbl_durum As System.Windows.Forms.Label
    Friend WithEvents txt_sayac_icerik As System.Windows.Forms.TextBox
    Friend WithEvents str_isleme_giden As System.Windows.Forms.TextBox
    Friend WithEvents bar_yukleme As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' cbx_hata is wired to Click, not CheckedChanged. The handler runs when the user clicks the
    ''' box, but not when code sets Checked.
    ''' </summary>
    Friend WithEvents cbx_hata As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' KeyPress runs txt_numara_KeyPress for typed characters. Text pasted or assigned from code
    ''' does not raise KeyPress.
    ''' </summary>
    Friend WithEvents txt_numara As System.Windows.Forms.TextBox
    Friend WithEvents lbl_list As System.Windows.Forms.Label
    Friend WithEvents btn_sec_grupl As System.Windows.Forms.Button
    Friend WithEvents hatayi_dis As System.Windows.Forms.Button
    ''' <summary>
    ''' This box has two handlers: txt_nufus_kodu_KeyPress for typing and txt_nufus_kodu_Click for
    ''' mouse clicks.
    ''' </summary>
    Friend WithEvents txt_nufus_kodu As System.Windows.Forms.TextBox
    Friend WithEvents lbl_nufuskodu As System.Windows.Forms.Label
    Friend WithEvents txt_kod_kodu As System.Windows.Forms.TextBox
    Friend WithEvents lbl_kodkodu As System.Windows.Forms.Label
    Friend WithEvents lbl_listeismi As System.Windows.Forms.Label
    Friend WithEvents btn_list As System.Windows.Forms.Button
    ''' <summary>
    ''' TextChanged runs TumMiktarGuncelle on every change, including assignments to Text from code,
    ''' so setting this box in code also triggers that update.
    ''' </summary>
    Friend WithEvents txt_miktar As System.Windows.Forms.TextBox
    Friend WithEvents txt_alan1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alan2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alan3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alan4 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alan5 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alan6 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alan7 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alan8 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alan9 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alan10 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alan11 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alıcı_adı As System.Windows.Forms.TextBox
    Friend WithEvents txt_mesaj_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Str_Grpl_hesap_numarası As System.Windows.Forms.TextBox
    Friend WithEvents Str_grpl_Alıcı_Adı As System.Windows.Forms.TextBox
    Friend WithEvents cbx_havale_list As System.Windows.Forms.TextBox
    Friend WithEvents cbx_han_kodu As System.Windows.Forms.TextBox
    Friend WithEvents cbx_kd_kodu As System.Windows.Forms.TextBox
    Friend WithEvents cbx_mesaj_list As System.Windows.Forms.TextBox
    Friend WithEvents btn_gonder_sms As System.Windows.Forms.Button
    Friend WithEvents btn_gonder As System.Windows.Forms.Button
    Friend WithEvents grubu_gonder As System.Windows.Forms.Button
    Friend WithEvents lnk_liste As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_sayac As System.Windows.Forms.Label
    Friend WithEvents lbl_grup1 As System.Windows.Forms.Label
    Friend WithEvents lbl_grup2 As System.Windows.Forms.Label
    Friend WithEvents chk_tutucu As System.Windows.Forms.CheckBox
    Friend WithEvents chk_tutucu_hata As System.Windows.Forms.CheckBox
    Friend WithEvents chk_sms_filtre As System.Windows.Forms.CheckBox
    Friend WithEvents chk_sms_filtre_hata As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' GprsGonder and HizliSil are wired to MouseClick, not Click. Pressing Enter or Space on them
    ''' does not run their handlers.
    ''' </summary>
    Friend WithEvents GprsGonder As System.Windows.Forms.Button
    Friend WithEvents HizliSil As System.Windows.Forms.Button
    ''' <summary>
    ''' Miktar_KeyPress sees only typed characters. Pasted text reaches the box without passing
    ''' through it.
    ''' </summary>
    Friend WithEvents Miktar As System.Windows.Forms.TextBox
    Friend WithEvents Onceki As System.Windows.Forms.Button
    Friend WithEvents Yeni As System.Windows.Forms.Button
    Friend WithEvents Format1 As System.Windows.Forms.TextBox
    Friend WithEvents Format2 As System.Windows.Forms.TextBox
    Friend WithEvents Format3 As System.Windows.Forms.TextBox
    Friend WithEvents Yuklemeformat As System.Windows.Forms.TextBox
    Friend WithEvents Yuklemeformat2 As System.Windows.Forms.TextBox
    Friend WithEvents Atasonmakeso As System.Windows.Forms.TextBox
    Friend WithEvents Pluykle As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Yuklemegrid starts with a single column, named "RowsNumber" with the header "No".
    ''' </summary>
    Friend WithEvents Yuklemegrid As System.Windows.Forms.DataGridView
    Friend WithEvents txtAddr As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtClientGwIP As System.Windows.Forms.TextBox
    Friend WithEvents txtNetMask As System.Windows.Forms.TextBox
    Friend WithEvents txtClientIp As System.Windows.Forms.TextBox
    Friend WithEvents txtModemIp As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The two mode items are the strings "1" and "2", not numbers. SelectedItem therefore returns
    ''' a String.
    ''' </summary>
    Friend WithEvents cmbMode As System.Windows.Forms.ComboBox
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Click runs cmdConnect_Click; cmdDisConnect below runs cmdDisConnect_Click.
    ''' </summary>
    Friend WithEvents cmdConnect As System.Windows.Forms.Button
    Friend WithEvents cmdDisConnect As System.Windows.Forms.Button
    ''' <summary>
    ''' GroupBox controls on this page are added empty at their default size. They are not targets
    ''' of the labelling loop.
    ''' </summary>
    Friend WithEvents FrmIrtibat As System.Windows.Forms.GroupBox
    Friend WithEvents Label443 As System.Windows.Forms.Label
    Friend WithEvents Label244 As System.Windows.Forms.Label
    Friend WithEvents Label273 As System.Windows.Forms.Label
    Friend WithEvents Label236 As System.Windows.Forms.Label
    Friend WithEvents Label247 As System.Windows.Forms.Label
    Friend WithEvents LblProportion10 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents cmdWAN As System.Windows.Forms.Button
    Friend WithEvents chkAcceptRegisBytePulse As System.Windows.Forms.CheckBox
    Friend WithEvents cmdCloseWireless As System.Windows.Forms.Button
    Friend WithEvents Label249 As System.Windows.Forms.Label
    Friend WithEvents Label254 As System.Windows.Forms.Label
    Friend WithEvents LblTaskerActive As System.Windows.Forms.Label
    Friend WithEvents Label250 As System.Windows.Forms.Label
    Friend WithEvents cmdDisconPriceServer7 As System.Windows.Forms.Button
    Friend WithEvents Label242 As System.Windows.Forms.Label
    Friend WithEvents FraReset As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label248 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label270 As System.Windows.Forms.Label
    Friend WithEvents FraDisplayMode As System.Windows.Forms.GroupBox
    Friend WithEvents cmdHourly As System.Windows.Forms.Button
    Friend WithEvents FraBackUpPower As System.Windows.Forms.GroupBox
    Friend WithEvents lblPowerType As System.Windows.Forms.Label
    Friend WithEvents Label253 As System.Windows.Forms.Label
    Friend WithEvents cmdDisConProtocolConv As System.Windows.Forms.Button
    Friend WithEvents LblModemType As System.Windows.Forms.Label
    Friend WithEvents Label252 As System.Windows.Forms.Label
    Friend WithEvents Label266 As System.Windows.Forms.Label
    Friend WithEvents Label279 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Frame6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents ckAutoKeys As System.Windows.Forms.CheckBox
    Friend WithEvents Label313 As System.Windows.Forms.Label
    Friend WithEvents Label216 As System.Windows.Forms.Label
    Friend WithEvents Label217 As System.Windows.Forms.Label
    Friend WithEvents Label238 As System.Windows.Forms.Label
    Friend WithEvents FrameEthernet As System.Windows.Forms.GroupBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents FrmDisplayMode As System.Windows.Forms.GroupBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label256 As System.Windows.Forms.Label
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Image10 As System.Windows.Forms.Label
    Friend WithEvents lblSDTimeout As System.Windows.Forms.Label
    Friend WithEvents FrameSagDurum As System.Windows.Forms.GroupBox
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents LblToplama As System.Windows.Forms.Label
    ''' <summary>
    ''' Tablo gets 25 columns named Tablo0 to Tablo24, all with empty headers.
    ''' </summary>
    Friend WithEvents Tablo As System.Windows.Forms.DataGridView
    Friend WithEvents Cprogkaynak As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' ProgressBar1 is a Label, so it has Text rather than Value. It gets no name label because the
    ''' labelling loop skips Labels.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.Label
    Friend WithEvents tumlimit As System.Windows.Forms.TextBox
    Friend WithEvents sstart As System.Windows.Forms.TextBox
    Friend WithEvents cbflush As System.Windows.Forms.TextBox
    Friend WithEvents cbftp As System.Windows.Forms.TextBox
    Friend WithEvents Cbprofile As System.Windows.Forms.TextBox
    Friend WithEvents cbprofiled As System.Windows.Forms.TextBox
    Friend WithEvents suck_swing2 As System.Windows.Forms.TextBox
    Friend WithEvents suck_swing4 As System.Windows.Forms.TextBox
    Friend WithEvents KCYC As System.Windows.Forms.TextBox
    Friend WithEvents txtClfotmsn As System.Windows.Forms.TextBox
    Friend WithEvents txtCarektor1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCarektor2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTsetupmsn As System.Windows.Forms.TextBox
    Friend WithEvents txtOhsure As System.Windows.Forms.TextBox
    Friend WithEvents txtSno As System.Windows.Forms.TextBox
    Friend WithEvents txtSsure As System.Windows.Forms.TextBox
    Friend WithEvents txtSesik As System.Windows.Forms.TextBox
    Friend WithEvents txtSisik As System.Windows.Forms.TextBox
    Friend WithEvents txtSseri As System.Windows.Forms.TextBox
    Friend WithEvents txtBaud As System.Windows.Forms.TextBox
    Friend WithEvents txtSayicalis As System.Windows.Forms.TextBox
    Friend WithEvents txtToplamLimit As System.Windows.Forms.TextBox
    Friend WithEvents txtZamanBilgisi1 As System.Windows.Forms.TextBox
    Friend WithEvents txtZamanBilgisi2 As System.Windows.Forms.TextBox
    Friend WithEvents txtZamanBilgisi3 As System.Windows.Forms.TextBox
    Friend WithEvents txtOsure As System.Windows.Forms.TextBox
    Friend WithEvents txtSayicim As System.Windows.Forms.TextBox
    Friend WithEvents txtSuingTeleI As System.Windows.Forms.TextBox
    Friend WithEvents txtNumaratorSuKapalı As System.Windows.Forms.TextBox
    Friend WithEvents txtNumaratorPuKapalı As System.Windows.Forms.TextBox
    Friend WithEvents txtNumaratorDoluBosAAcık As System.Windows.Forms.TextBox
    Friend WithEvents txtNumaratorDoluBosAKapalı As System.Windows.Forms.TextBox
    Friend WithEvents txtDoluBosCurKapalı As System.Windows.Forms.TextBox
    Friend WithEvents txtPulstimeseri As System.Windows.Forms.TextBox
    Friend WithEvents txtCuringcur As System.Windows.Forms.TextBox
    Friend WithEvents txtGuctrifazrolesi As System.Windows.Forms.TextBox
    Friend WithEvents txtPasifCalısma As System.Windows.Forms.TextBox
    Friend WithEvents txtA30dStop As System.Windows.Forms.TextBox
    Friend WithEvents txtAddresses As System.Windows.Forms.TextBox
    Friend WithEvents txtTbkayan As System.Windows.Forms.TextBox
    Friend WithEvents txtTeleMesaj As System.Windows.Forms.TextBox
    Friend WithEvents chkShowProfile As System.Windows.Forms.CheckBox
    Friend WithEvents chkSetupProfile As System.Windows.Forms.CheckBox
    Friend WithEvents chkFtpSetup As System.Windows.Forms.CheckBox
    Friend WithEvents chkFtpProfile As System.Windows.Forms.CheckBox
    Friend WithEvents chkSetFtpProfile As System.Windows.Forms.CheckBox
    Friend WithEvents chkYeniProfil As System.Windows.Forms.CheckBox
    Friend WithEvents chkCftp As System.Windows.Forms.CheckBox
    Friend WithEvents chkModemIp As System.Windows.Forms.CheckBox
    Friend WithEvents chkGprsActive As System.Windows.Forms.CheckBox
    Friend WithEvents chkModemBaud As System.Windows.Forms.CheckBox
    Friend WithEvents chkMsgKontrol As System.Windows.Forms.CheckBox
    Friend WithEvents chkMsgIptal As System.Windows.Forms.CheckBox
    Friend WithEvents chkBekleyenCrc As System.Windows.Forms.CheckBox
    Friend WithEvents chkStartDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkDuration As System.Windows.Forms.CheckBox
    Friend WithEvents chkDebugOnly As System.Windows.Forms.CheckBox
    Friend WithEvents chkDebugWith As System.Windows.Forms.CheckBox
    Friend WithEvents chkFtplogin As System.Windows.Forms.CheckBox
    Friend WithEvents chkDebugOff As System.Windows.Forms.CheckBox
    Friend WithEvents chkSimpleNameHeader As System.Windows.Forms.CheckBox
    Friend WithEvents chkCstd As System.Windows.Forms.CheckBox
    Friend WithEvents chkCftps As System.Windows.Forms.CheckBox
    Friend WithEvents chkCloseGprs As System.Windows.Forms.CheckBox
    Friend WithEvents chkDosyaKodu As System.Windows.Forms.CheckBox
    Friend WithEvents chkOK As System.Windows.Forms.CheckBox
    Friend WithEvents chkFtpVar As System.Windows.Forms.CheckBox
    Friend WithEvents chkFtpFilter As System.Windows.Forms.CheckBox
    Friend WithEvents chkKuyrukTink1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkKuyrukTink2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGprsCinsi As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmCinsi As System.Windows.Forms.CheckBox
    Friend WithEvents chkCWindow As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' DataGridView1 first gets 53 columns, Kolon0 to Kolon52, with headers "0" to "52". Later the
    ''' first 16 are renamed from istasyonKolonlari and given the Turkish headers: column 0 becomes
    ''' _no with header "No", column 15 becomes _tdate with "Alınma Zamanı", and column 16 stays
    ''' Kolon16 with header "16". The two arrays must have the same length, and neither may exceed
    ''' 53.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The final column order is cAd, cSoyad, cTelefonNo, cEmail, cAciklama, cileti and STATE at
    ''' indexes 0 to 6, then cTip at 7, cFirma at 8, cAltFirma at 9 and C1 to C6 at 10 to 15. For
    ''' example, C3 is at index 12. cTip has no field and can be reached only by name or index.
    ''' </summary>
    Friend WithEvents KisiListesi As System.Windows.Forms.DataGridView
    Friend WithEvents GprsFirmaAdi As System.Windows.Forms.ComboBox
    Friend WithEvents TelSayisi As System.Windows.Forms.TextBox
    Friend WithEvents GprsIMEI As System.Windows.Forms.TextBox
    Friend WithEvents GprsModel As System.Windows.Forms.TextBox
    Friend WithEvents GprsNot As System.Windows.Forms.TextBox
    Friend WithEvents iLkGPRSsaat As System.Windows.Forms.TextBox
    Friend WithEvents iLkGPRStarih As System.Windows.Forms.TextBox
    Friend WithEvents sonGPRSsaat As System.Windows.Forms.TextBox
    Friend WithEvents SonGPRStarih As System.Windows.Forms.TextBox
    Friend WithEvents sGPRSsaat1 As System.Windows.Forms.TextBox
    Friend WithEvents sGPRSdkk1 As System.Windows.Forms.TextBox
    Friend WithEvents sGPRSssn1 As System.Windows.Forms.TextBox
    Friend WithEvents sGPRSsaat2 As System.Windows.Forms.TextBox
    Friend WithEvents sGPRSdkk2 As System.Windows.Forms.TextBox
    Friend WithEvents sGPRSssn2 As System.Windows.Forms.TextBox
    Friend WithEvents beastsChannelLimit As System.Windows.Forms.TextBox
    Friend WithEvents RealChannelAmount As System.Windows.Forms.TextBox
    Friend WithEvents RealChannelFreq As System.Windows.Forms.TextBox
    Friend WithEvents beatsYazi As System.Windows.Forms.TextBox
    Friend WithEvents beastsTemp As System.Windows.Forms.TextBox
    Friend WithEvents m24baudrate As System.Windows.Forms.TextBox
    Friend WithEvents m18baudrate As System.Windows.Forms.TextBox
    Friend WithEvents m96baudrate As System.Windows.Forms.TextBox
    Friend WithEvents m10baudrate As System.Windows.Forms.TextBox
    Friend WithEvents m24bit As System.Windows.Forms.TextBox
    Friend WithEvents m18bit As System.Windows.Forms.TextBox
    Friend WithEvents m96bit As System.Windows.Forms.TextBox
    Friend WithEvents m10bit As System.Windows.Forms.TextBox
    Friend WithEvents RSSI As System.Windows.Forms.Label
    Friend WithEvents RSSIBit As System.Windows.Forms.Label
    Friend WithEvents M24 As System.Windows.Forms.Label
    Friend WithEvents InternetBaglantisi As System.Windows.Forms.Label
    Friend WithEvents BeatsPatientName As System.Windows.Forms.Label
    Friend WithEvents BeatsPatientBirthDate As System.Windows.Forms.Label
    Friend WithEvents BeatsPatientSocialInsurance As System.Windows.Forms.Label
    Friend WithEvents BeatsBasalDoseRateTimer As System.Windows.Forms.Label
    Friend WithEvents BeatsBasalDefaultDoseRate As System.Windows.Forms.Label
    Friend WithEvents ExtendedBasalTimer As System.Windows.Forms.Label
    ''' <summary>
    ''' These column objects only become part of KisiListesi through the AddRange calls. The names
    ''' they carry are what Cells("...") lookups must use.
    ''' </summary>
    Friend WithEvents cAd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cSoyad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTelefonNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAciklama As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cileti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents STATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFirma As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAltFirma As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These timers belong to components but get no Interval here, so each keeps the 100 ms default
    ''' and stays disabled until Enabled is set or Start is called.
    ''' </summary>
    Friend WithEvents timer As System.Windows.Forms.Timer
    Friend WithEvents MessageTimer As System.Windows.Forms.Timer
    Friend WithEvents PulseTimer As System.Windows.Forms.Timer
    Friend WithEvents beatsTimer As System.Windows.Forms.Timer
    Friend WithEvents timerfinish As System.Windows.Forms.Timer
    Friend WithEvents timerGPRSTelno As System.Windows.Forms.Timer
    Friend WithEvents beastsTimer As System.Windows.Forms.Timer
    Friend WithEvents TimerModem As System.Windows.Forms.Timer
    Friend WithEvents TimerTMemo As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' The item's caption is "Gelen ileti".
    ''' </summary>
    Friend WithEvents incomingMessageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ' Station import and stop, settings upload, printing, and the controls the setters write.
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' cmbPort starts disabled and, being on IstasyonAkisi, gets no name label.
    ''' </summary>
    Friend WithEvents cmbPort As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A flow break after CaptionName pushes DataGridView1 onto its own row below the buttons.
    ''' </summary>
    Friend WithEvents CaptionName As System.Windows.Forms.Label
    ''' <summary>
    ''' The flow runs top to bottom, and each field gets a flow break when i Mod 4 = 3 or it is the
    ''' last field, which starts a new column. With 15 fields, breaks fall after fields 3, 7, 11 and
    ''' 14, so four columns hold four, four, four and three label-and-field pairs. The check boxes
    ''' and ButtonOk then start a fifth column.
    ''' </summary>
    Friend WithEvents Tel_girPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents VeriOkuButton As System.Windows.Forms.Button
    Friend WithEvents ButtonYukle As System.Windows.Forms.Button
    Friend WithEvents BtnVerAktar As System.Windows.Forms.Button
    Friend WithEvents YukleVerasTextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TelYukleLabel is a TextBox. It is third in the yukleAlanlari array, so it appears under the
    ''' caption "Tel 1".
    ''' </summary>
    Friend WithEvents TelYukleLabel As System.Windows.Forms.TextBox
    Friend WithEvents Txttel1ifaLabel As System.Windows.Forms.TextBox
    Friend WithEvents Telyukle2Label As System.Windows.Forms.TextBox
    Friend WithEvents TelYukleLabel4 As System.Windows.Forms.TextBox
    Friend WithEvents txttel12ifaLabel As System.Windows.Forms.TextBox
    Friend WithEvents txttel2ifaLabel As System.Windows.Forms.TextBox
    Friend WithEvents YukleIpTextBox As System.Windows.Forms.TextBox
    Friend WithEvents YukleKullaniciTextBox As System.Windows.Forms.TextBox
    Friend WithEvents YuklePortTextBox As System.Windows.Forms.TextBox
    Friend WithEvents YukleBirimTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TxtPin1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents YukleTelifaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents YukleMesajTextBox As System.Windows.Forms.TextBox
    Friend WithEvents YukleSifreTextBox As System.Windows.Forms.TextBox
    Friend WithEvents tel3ifaCheck As System.Windows.Forms.CheckBox
    Friend WithEvents tel4ifaCheck As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' CheckedChanged fires whenever Checked changes, from code as well as from the user. A handler
    ''' that sets another box's Checked can therefore set off that box's handler too.
    ''' </summary>
    Friend WithEvents GPRSsifrecheck As System.Windows.Forms.CheckBox
    Friend WithEvents GSMSifreCheck As System.Windows.Forms.CheckBox
    Friend WithEvents txtGprsSifre3 As System.Windows.Forms.CheckBox
    Friend WithEvents txtGsmSifre3 As System.Windows.Forms.CheckBox
    Friend WithEvents gprs As System.Windows.Forms.CheckBox
    Friend WithEvents gsm As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' ButtonOk ("Tamam") is the last child of Tel_girPanel. AutoSize is not set on it, so it keeps
    ''' the default Button size.
    ''' </summary>
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    ''' <summary>
    ''' Click runs Sistem_Click.
    ''' </summary>
    Friend WithEvents Sistem As System.Windows.Forms.Button
    Friend WithEvents PrintPreview As System.Windows.Forms.Button
    ''' <summary>
    ''' The flow break after PrintButton places Tel_girPanel on its own row below the row of
    ''' buttons.
    ''' </summary>
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    ''' <summary>
    ''' YP4_time2 ticks every 1000 ms into YP4_time2_Tick, but only after something enables it,
    ''' since a new Timer starts disabled.
    ''' </summary>
    Friend WithEvents YP4_time2 As System.Windows.Forms.Timer
    ''' <summary>
    ''' These pages are declared without WithEvents, so Handles clauses cannot target them. Their
    ''' controls' handlers are attached with AddHandler.
    ''' </summary>
    Friend IstasyonSayfasi, AyarSayfasi, DurumSayfasi As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Each of these panels is docked to fill its page and scrolls when its contents overflow.
    ''' </summary>
    Friend IstasyonAkisi, AyarAkisi, DurumAkisi As System.Windows.Forms.FlowLayoutPanel

    ''' <summary>
    ''' Dim at class level declares Private fields, visible only inside this class and its other
    ''' partial files.
    ''' </summary>
    Dim xml As XElement
    ''' <summary>
    ''' The constructor creates a single DilSecimi instance and stores it in this field as well as
    ''' in DilSecimi, _Dil and _dilsecimi.
    ''' </summary>
    Dim dil As DilSecimi

    'SOCKETLER
    Friend client As Socket
    ''' <summary>
    ''' The socket and its host entry, address and endpoint are Friend, so any code in the assembly
    ''' can read or replace them while a transfer is running.
    ''' </summary>
    Friend ipH As IPHostEntry
    ''' <summary>
    ''' These fields, like client, start as Nothing and are not assigned by InitializeComponent.
    ''' </summary>
    Friend ipAddress As IPAddress
    Friend ipEndPoint As IPEndPoint

    Friend command_Replace As String()
    Friend command_With As String()
    Private PaintParts As DataGridViewPaintParts
    Private ModemKontrolVar As Boolean
    Private sayfa_syc As Int32
    Private ilkdurum As Boolean
    Private StokAdet As String
    ''' <summary>
    ''' Until assigned, Integer fields start at 0, Boolean flags at False, and String or array
    ''' fields at Nothing. Calling a member on an unset String or array, such as Length or Split,
    ''' throws NullReferenceException, while &amp; treats Nothing as empty text.
    ''' </summary>
    Dim KunuBakariz As Int32
    Dim BakSonV As Int32
    Dim BirKere As Boolean
    Dim BirKere2 As Boolean
    Dim BirKere3 As Boolean
    Dim Gidenler As String()
    Dim Giden1 As String
    Dim MsgNo As Int32
    Dim GsipOkunan As String
    Dim dbAdet As Integer
    Dim Gsipno As String
    Dim Gsipport As String
    Dim A9log2 As String
    Dim GelenDeger As String
    Dim GpsilkData As Boolean
    Dim DBAdet2 As Integer
    Dim GpssonData As Boolean
    Dim GpssonAlıgir As String()
    Dim TarihLog As String
    ''' <summary>
    ''' Public fields shared with the worker threads declared below; shown code places no lock
    ''' around them.
    ''' </summary>
    Public msg() As Byte
    ''' <summary>
    ''' Code running on th or cap must not touch controls directly, since Windows Forms controls may
    ''' only be used from the thread that created them. Updates from these threads have to go
    ''' through Invoke or BeginInvoke.
    ''' </summary>
    Public th As System.Threading.Thread
    ''' <summary>
    ''' Any code that reads these two fields must allow for Nothing, because InitializeComponent
    ''' does not start them. ModemKapat calls Abort on th inside a Try that swallows any exception.
    ''' </summary>
    Public cap As System.Threading.Thread
    ''' <summary>
    ''' Data is a Public String and stays Nothing until assigned.
    ''' </summary>
    Public Data As String

    ''' <summary>
    ''' InitializeComponent runs first, so every control, page and handler is in place before the
    ''' language object is created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' One loaded language instance under each name the code reads it by.
        dil = New DilSecimi()
        ' All four names refer to the same object. Assigning a new instance to one of them later
        ' does not update the other three.
        DilSecimi = dil
        _Dil = dil
        _dilsecimi = dil
    End Sub

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabMenu = New System.Windows.Forms.TabControl()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.incomingMessageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HataMesaj = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.timer = New System.Windows.Forms.Timer(Me.components)
        Me.MessageTimer = New System.Windows.Forms.Timer(Me.components)
        Me.PulseTimer = New System.Windows.Forms.Timer(Me.components)
        Me.beatsTimer = New System.Windows.Forms.Timer(Me.components)
        Me.timerfinish = New System.Windows.Forms.Timer(Me.components)
        Me.timerGPRSTelno = New System.Windows.Forms.Timer(Me.components)
        Me.beastsTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TimerModem = New System.Windows.Forms.Timer(Me.components)
        Me.TimerTMemo = New System.Windows.Forms.Timer(Me.components)
        Me.AnaMenu1 = New System.Windows.Forms.TabPage()
        Me.AkisAnaMenu1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.txt_IP = New System.Windows.Forms.TextBox()
        Me.txt_PORT = New System.Windows.Forms.TextBox()
        Me.Buton_Kurulum = New System.Windows.Forms.Button()
        Me.COMPortu = New System.Windows.Forms.TextBox()
        Me.Text_UrlAddress = New System.Windows.Forms.TextBox()
        Me.Text_GsmNumber = New System.Windows.Forms.TextBox()
        Me.Text_GsmPasswd = New System.Windows.Forms.TextBox()
        Me.datagrid = New System.Windows.Forms.DataGridView()
        Me.Temizle = New System.Windows.Forms.Button()
        Me.Liste_GprsAyar = New System.Windows.Forms.TextBox()
        Me.Text_IpAdres = New System.Windows.Forms.TextBox()
        Me.Text_NetMask = New System.Windows.Forms.TextBox()
        Me.Text_Gateway = New System.Windows.Forms.TextBox()
        Me.Text_Dns1 = New System.Windows.Forms.TextBox()
        Me.Text_Dns2 = New System.Windows.Forms.TextBox()
        Me.Text_GprsPort = New System.Windows.Forms.TextBox()
        Me.Text_GprsPassword = New System.Windows.Forms.TextBox()
        Me.Text_GprsDns = New System.Windows.Forms.TextBox()
        Me.comboBox_Type = New System.Windows.Forms.ComboBox()
        Me.PictureProgressBar = New System.Windows.Forms.ProgressBar()
        Me.Buton_Refresh = New System.Windows.Forms.Button()
        Me.Buton_Sil = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.NumericUpDown_URLPortu = New System.Windows.Forms.NumericUpDown()
        Me.Text_PasswordAdm = New System.Windows.Forms.TextBox()
        Me.Text_Name = New System.Windows.Forms.TextBox()
        Me.Button_ModemOpen = New System.Windows.Forms.Button()
        Me.TextBox_GprsBaglanti = New System.Windows.Forms.TextBox()
        Me.TextBox_PortGsm = New System.Windows.Forms.TextBox()
        Me.Text_GprsApn = New System.Windows.Forms.TextBox()
        Me.comboBox_GprsMode = New System.Windows.Forms.ComboBox()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Text_UnitId = New System.Windows.Forms.TextBox()
        Me.Text_PhoneNumber = New System.Windows.Forms.TextBox()
        Me.Text_Operator = New System.Windows.Forms.TextBox()
        Me.Text_Revision = New System.Windows.Forms.TextBox()
        Me.Text_BackupBattery = New System.Windows.Forms.TextBox()
        Me.Text_Signal = New System.Windows.Forms.TextBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.Text_GprsPortu = New System.Windows.Forms.TextBox()
        Me.Text_Imei = New System.Windows.Forms.TextBox()
        Me.Text_lac = New System.Windows.Forms.TextBox()
        Me.Text_Imsi = New System.Windows.Forms.TextBox()
        Me.Text_cId = New System.Windows.Forms.TextBox()
        Me.Label_Lac = New System.Windows.Forms.Label()
        Me.Label_CId = New System.Windows.Forms.Label()
        Me.ComboBox_Gsm = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Modem1 = New System.Windows.Forms.TabPage()
        Me.AkisModem1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.TMemodembagla = New System.Windows.Forms.Button()
        Me.btn_gprs_basla = New System.Windows.Forms.Button()
        Me.btn_gprs_close = New System.Windows.Forms.Button()
        Me.lbl_durum = New System.Windows.Forms.Label()
        Me.txt_sayac_icerik = New System.Windows.Forms.TextBox()
        Me.str_isleme_giden = New System.Windows.Forms.TextBox()
        Me.bar_yukleme = New System.Windows.Forms.ProgressBar()
        Me.cbx_hata = New System.Windows.Forms.CheckBox()
        Me.txt_numara = New System.Windows.Forms.TextBox()
        Me.lbl_list = New System.Windows.Forms.Label()
        Me.btn_sec_grupl = New System.Windows.Forms.Button()
        Me.hatayi_dis = New System.Windows.Forms.Button()
        Me.txt_nufus_kodu = New System.Windows.Forms.TextBox()
        Me.lbl_nufuskodu = New System.Windows.Forms.Label()
        Me.txt_kod_kodu = New System.Windows.Forms.TextBox()
        Me.lbl_kodkodu = New System.Windows.Forms.Label()
        Me.lbl_listeismi = New System.Windows.Forms.Label()
        Me.btn_list = New System.Windows.Forms.Button()
        Me.txt_miktar = New System.Windows.Forms.TextBox()
        Me.txt_alan1 = New System.Windows.Forms.TextBox()
        Me.txt_alan2 = New System.Windows.Forms.TextBox()
        Me.txt_alan3 = New System.Windows.Forms.TextBox()
        Me.txt_alan4 = New System.Windows.Forms.TextBox()
        Me.txt_alan5 = New System.Windows.Forms.TextBox()
        Me.txt_alan6 = New System.Windows.Forms.TextBox()
        Me.txt_alan7 = New System.Windows.Forms.TextBox()
        Me.txt_alan8 = New System.Windows.Forms.TextBox()
        Me.txt_alan9 = New System.Windows.Forms.TextBox()
        Me.txt_alan10 = New System.Windows.Forms.TextBox()
        Me.txt_alan11 = New System.Windows.Forms.TextBox()
        Me.txt_alıcı_adı = New System.Windows.Forms.TextBox()
        Me.txt_mesaj_textbox = New System.Windows.Forms.TextBox()
        Me.Str_Grpl_hesap_numarası = New System.Windows.Forms.TextBox()
        Me.Str_grpl_Alıcı_Adı = New System.Windows.Forms.TextBox()
        Me.cbx_havale_list = New System.Windows.Forms.TextBox()
        Me.cbx_han_kodu = New System.Windows.Forms.TextBox()
        Me.cbx_kd_kodu = New System.Windows.Forms.TextBox()
        Me.cbx_mesaj_list = New System.Windows.Forms.TextBox()
        Me.btn_gonder_sms = New System.Windows.Forms.Button()
        Me.btn_gonder = New System.Windows.Forms.Button()
        Me.grubu_gonder = New System.Windows.Forms.Button()
        Me.lnk_liste = New System.Windows.Forms.LinkLabel()
        Me.lbl_sayac = New System.Windows.Forms.Label()
        Me.lbl_grup1 = New System.Windows.Forms.Label()
        Me.lbl_grup2 = New System.Windows.Forms.Label()
        Me.chk_tutucu = New System.Windows.Forms.CheckBox()
        Me.chk_tutucu_hata = New System.Windows.Forms.CheckBox()
        Me.chk_sms_filtre = New System.Windows.Forms.CheckBox()
        Me.chk_sms_filtre_hata = New System.Windows.Forms.CheckBox()
        Me.GprsGonder = New System.Windows.Forms.Button()
        Me.HizliSil = New System.Windows.Forms.Button()
        Me.Miktar = New System.Windows.Forms.TextBox()
        Me.Onceki = New System.Windows.Forms.Button()
        Me.Yeni = New System.Windows.Forms.Button()
        Me.Format1 = New System.Windows.Forms.TextBox()
        Me.Format2 = New System.Windows.Forms.TextBox()
        Me.Format3 = New System.Windows.Forms.TextBox()
        Me.Yuklemeformat = New System.Windows.Forms.TextBox()
        Me.Yuklemeformat2 = New System.Windows.Forms.TextBox()
        Me.Atasonmakeso = New System.Windows.Forms.TextBox()
        Me.Pluykle = New System.Windows.Forms.TextBox()
        Me.Yuklemegrid = New System.Windows.Forms.DataGridView()
        Me.TabEthernet = New System.Windows.Forms.TabPage()
        Me.AkisEthernet = New System.Windows.Forms.FlowLayoutPanel()
        Me.txtAddr = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtClientGwIP = New System.Windows.Forms.TextBox()
        Me.txtNetMask = New System.Windows.Forms.TextBox()
        Me.txtClientIp = New System.Windows.Forms.TextBox()
        Me.txtModemIp = New System.Windows.Forms.TextBox()
        Me.cmbMode = New System.Windows.Forms.ComboBox()
        Me.txtTel = New System.Windows.Forms.TextBox()
        Me.cmdConnect = New System.Windows.Forms.Button()
        Me.cmdDisConnect = New System.Windows.Forms.Button()
        Me.FrmIrtibat = New System.Windows.Forms.GroupBox()
        Me.Label443 = New System.Windows.Forms.Label()
        Me.Label244 = New System.Windows.Forms.Label()
        Me.Label273 = New System.Windows.Forms.Label()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.Label247 = New System.Windows.Forms.Label()
        Me.LblProportion10 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.cmdWAN = New System.Windows.Forms.Button()
        Me.chkAcceptRegisBytePulse = New System.Windows.Forms.CheckBox()
        Me.cmdCloseWireless = New System.Windows.Forms.Button()
        Me.Label249 = New System.Windows.Forms.Label()
        Me.Label254 = New System.Windows.Forms.Label()
        Me.LblTaskerActive = New System.Windows.Forms.Label()
        Me.Label250 = New System.Windows.Forms.Label()
        Me.cmdDisconPriceServer7 = New System.Windows.Forms.Button()
        Me.Label242 = New System.Windows.Forms.Label()
        Me.FraReset = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label248 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label270 = New System.Windows.Forms.Label()
        Me.FraDisplayMode = New System.Windows.Forms.GroupBox()
        Me.cmdHourly = New System.Windows.Forms.Button()
        Me.FraBackUpPower = New System.Windows.Forms.GroupBox()
        Me.lblPowerType = New System.Windows.Forms.Label()
        Me.Label253 = New System.Windows.Forms.Label()
        Me.cmdDisConProtocolConv = New System.Windows.Forms.Button()
        Me.LblModemType = New System.Windows.Forms.Label()
        Me.Label252 = New System.Windows.Forms.Label()
        Me.Label266 = New System.Windows.Forms.Label()
        Me.Label279 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.ckAutoKeys = New System.Windows.Forms.CheckBox()
        Me.Label313 = New System.Windows.Forms.Label()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.FrameEthernet = New System.Windows.Forms.GroupBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.FrmDisplayMode = New System.Windows.Forms.GroupBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label256 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Image10 = New System.Windows.Forms.Label()
        Me.lblSDTimeout = New System.Windows.Forms.Label()
        Me.FrameSagDurum = New System.Windows.Forms.GroupBox()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.LblToplama = New System.Windows.Forms.Label()
        Me.Tablo = New System.Windows.Forms.DataGridView()
        Me.TabDurum = New System.Windows.Forms.TabPage()
        Me.AkisDurum = New System.Windows.Forms.FlowLayoutPanel()
        Me.Cprogkaynak = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tumlimit = New System.Windows.Forms.TextBox()
        Me.sstart = New System.Windows.Forms.TextBox()
        Me.cbflush = New System.Windows.Forms.TextBox()
        Me.cbftp = New System.Windows.Forms.TextBox()
        Me.Cbprofile = New System.Windows.Forms.TextBox()
        Me.cbprofiled = New System.Windows.Forms.TextBox()
        Me.suck_swing2 = New System.Windows.Forms.TextBox()
        Me.suck_swing4 = New System.Windows.Forms.TextBox()
        Me.KCYC = New System.Windows.Forms.TextBox()
        Me.txtClfotmsn = New System.Windows.Forms.TextBox()
        Me.txtCarektor1 = New System.Windows.Forms.TextBox()
        Me.txtCarektor2 = New System.Windows.Forms.TextBox()
        Me.txtTsetupmsn = New System.Windows.Forms.TextBox()
        Me.txtOhsure = New System.Windows.Forms.TextBox()
        Me.txtSno = New System.Windows.Forms.TextBox()
        Me.txtSsure = New System.Windows.Forms.TextBox()
        Me.txtSesik = New System.Windows.Forms.TextBox()
        Me.txtSisik = New System.Windows.Forms.TextBox()
        Me.txtSseri = New System.Windows.Forms.TextBox()
        Me.txtBaud = New System.Windows.Forms.TextBox()
        Me.txtSayicalis = New System.Windows.Forms.TextBox()
        Me.txtToplamLimit = New System.Windows.Forms.TextBox()
        Me.txtZamanBilgisi1 = New System.Windows.Forms.TextBox()
        Me.txtZamanBilgisi2 = New System.Windows.Forms.TextBox()
        Me.txtZamanBilgisi3 = New System.Windows.Forms.TextBox()
        Me.txtOsure = New System.Windows.Forms.TextBox()
        Me.txtSayicim = New System.Windows.Forms.TextBox()
        Me.txtSuingTeleI = New System.Windows.Forms.TextBox()
        Me.txtNumaratorSuKapalı = New System.Windows.Forms.TextBox()
        Me.txtNumaratorPuKapalı = New System.Windows.Forms.TextBox()
        Me.txtNumaratorDoluBosAAcık = New System.Windows.Forms.TextBox()
        Me.txtNumaratorDoluBosAKapalı = New System.Windows.Forms.TextBox()
        Me.txtDoluBosCurKapalı = New System.Windows.Forms.TextBox()
        Me.txtPulstimeseri = New System.Windows.Forms.TextBox()
        Me.txtCuringcur = New System.Windows.Forms.TextBox()
        Me.txtGuctrifazrolesi = New System.Windows.Forms.TextBox()
        Me.txtPasifCalısma = New System.Windows.Forms.TextBox()
        Me.txtA30dStop = New System.Windows.Forms.TextBox()
        Me.txtAddresses = New System.Windows.Forms.TextBox()
        Me.txtTbkayan = New System.Windows.Forms.TextBox()
        Me.txtTeleMesaj = New System.Windows.Forms.TextBox()
        Me.chkShowProfile = New System.Windows.Forms.CheckBox()
        Me.chkSetupProfile = New System.Windows.Forms.CheckBox()
        Me.chkFtpSetup = New System.Windows.Forms.CheckBox()
        Me.chkFtpProfile = New System.Windows.Forms.CheckBox()
        Me.chkSetFtpProfile = New System.Windows.Forms.CheckBox()
        Me.chkYeniProfil = New System.Windows.Forms.CheckBox()
        Me.chkCftp = New System.Windows.Forms.CheckBox()
        Me.chkModemIp = New System.Windows.Forms.CheckBox()
        Me.chkGprsActive = New System.Windows.Forms.CheckBox()
        Me.chkModemBaud = New System.Windows.Forms.CheckBox()
        Me.chkMsgKontrol = New System.Windows.Forms.CheckBox()
        Me.chkMsgIptal = New System.Windows.Forms.CheckBox()
        Me.chkBekleyenCrc = New System.Windows.Forms.CheckBox()
        Me.chkStartDate = New System.Windows.Forms.CheckBox()
        Me.chkDuration = New System.Windows.Forms.CheckBox()
        Me.chkDebugOnly = New System.Windows.Forms.CheckBox()
        Me.chkDebugWith = New System.Windows.Forms.CheckBox()
        Me.chkFtplogin = New System.Windows.Forms.CheckBox()
        Me.chkDebugOff = New System.Windows.Forms.CheckBox()
        Me.chkSimpleNameHeader = New System.Windows.Forms.CheckBox()
        Me.chkCstd = New System.Windows.Forms.CheckBox()
        Me.chkCftps = New System.Windows.Forms.CheckBox()
        Me.chkCloseGprs = New System.Windows.Forms.CheckBox()
        Me.chkDosyaKodu = New System.Windows.Forms.CheckBox()
        Me.chkOK = New System.Windows.Forms.CheckBox()
        Me.chkFtpVar = New System.Windows.Forms.CheckBox()
        Me.chkFtpFilter = New System.Windows.Forms.CheckBox()
        Me.chkKuyrukTink1 = New System.Windows.Forms.CheckBox()
        Me.chkKuyrukTink2 = New System.Windows.Forms.CheckBox()
        Me.chkGprsCinsi = New System.Windows.Forms.CheckBox()
        Me.chkGsmCinsi = New System.Windows.Forms.CheckBox()
        Me.chkCWindow = New System.Windows.Forms.CheckBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TabIstasyonlar = New System.Windows.Forms.TabPage()
        Me.AkisIstasyonlar = New System.Windows.Forms.FlowLayoutPanel()
        Me.KisiListesi = New System.Windows.Forms.DataGridView()
        Me.GprsFirmaAdi = New System.Windows.Forms.ComboBox()
        Me.TelSayisi = New System.Windows.Forms.TextBox()
        Me.GprsIMEI = New System.Windows.Forms.TextBox()
        Me.GprsModel = New System.Windows.Forms.TextBox()
        Me.GprsNot = New System.Windows.Forms.TextBox()
        Me.iLkGPRSsaat = New System.Windows.Forms.TextBox()
        Me.iLkGPRStarih = New System.Windows.Forms.TextBox()
        Me.sonGPRSsaat = New System.Windows.Forms.TextBox()
        Me.SonGPRStarih = New System.Windows.Forms.TextBox()
        Me.sGPRSsaat1 = New System.Windows.Forms.TextBox()
        Me.sGPRSdkk1 = New System.Windows.Forms.TextBox()
        Me.sGPRSssn1 = New System.Windows.Forms.TextBox()
        Me.sGPRSsaat2 = New System.Windows.Forms.TextBox()
        Me.sGPRSdkk2 = New System.Windows.Forms.TextBox()
        Me.sGPRSssn2 = New System.Windows.Forms.TextBox()
        Me.beastsChannelLimit = New System.Windows.Forms.TextBox()
        Me.RealChannelAmount = New System.Windows.Forms.TextBox()
        Me.RealChannelFreq = New System.Windows.Forms.TextBox()
        Me.beatsYazi = New System.Windows.Forms.TextBox()
        Me.beastsTemp = New System.Windows.Forms.TextBox()
        Me.m24baudrate = New System.Windows.Forms.TextBox()
        Me.m18baudrate = New System.Windows.Forms.TextBox()
        Me.m96baudrate = New System.Windows.Forms.TextBox()
        Me.m10baudrate = New System.Windows.Forms.TextBox()
        Me.m24bit = New System.Windows.Forms.TextBox()
        Me.m18bit = New System.Windows.Forms.TextBox()
        Me.m96bit = New System.Windows.Forms.TextBox()
        Me.m10bit = New System.Windows.Forms.TextBox()
        Me.RSSI = New System.Windows.Forms.Label()
        Me.RSSIBit = New System.Windows.Forms.Label()
        Me.M24 = New System.Windows.Forms.Label()
        Me.InternetBaglantisi = New System.Windows.Forms.Label()
        Me.BeatsPatientName = New System.Windows.Forms.Label()
        Me.BeatsPatientBirthDate = New System.Windows.Forms.Label()
        Me.BeatsPatientSocialInsurance = New System.Windows.Forms.Label()
        Me.BeatsBasalDoseRateTimer = New System.Windows.Forms.Label()
        Me.BeatsBasalDefaultDoseRate = New System.Windows.Forms.Label()
        Me.ExtendedBasalTimer = New System.Windows.Forms.Label()
        Me.cAd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSoyad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTelefonNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAciklama = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cileti = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.STATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFirma = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAltFirma = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.incomingMessageToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.incomingMessageToolStripMenuItem.Name = "incomingMessageToolStripMenuItem"
        Me.incomingMessageToolStripMenuItem.Text = "Gelen ileti"
        '
        'TabMenu
        '
        Me.TabMenu.Controls.AddRange(New System.Windows.Forms.Control() {Me.AnaMenu1, Me.Modem1, Me.TabEthernet, Me.TabDurum, Me.TabIstasyonlar})
        Me.TabMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabMenu.Name = "TabMenu"
        Me.TabMenu.SelectedIndex = 0
        '
        'AnaMenu1
        '
        Me.AnaMenu1.Controls.Add(Me.AkisAnaMenu1)
        Me.AnaMenu1.Name = "AnaMenu1"
        Me.AnaMenu1.Text = "AnaMenu1"
        Me.AnaMenu1.UseVisualStyleBackColor = True
        Me.AkisAnaMenu1.AutoScroll = True
        Me.AkisAnaMenu1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AkisAnaMenu1.Name = "AkisAnaMenu1"
        Me.AkisAnaMenu1.Controls.AddRange(New System.Windows.Forms.Control() {Me.txt_IP, Me.txt_PORT, Me.Buton_Kurulum, Me.COMPortu, Me.Text_UrlAddress, Me.Text_GsmNumber, Me.Text_GsmPasswd, Me.datagrid, Me.Temizle, Me.Liste_GprsAyar, Me.Text_IpAdres, Me.Text_NetMask, Me.Text_Gateway, Me.Text_Dns1, Me.Text_Dns2, Me.Text_GprsPort, Me.Text_GprsPassword, Me.Text_GprsDns, Me.comboBox_Type, Me.PictureProgressBar, Me.Buton_Refresh, Me.Buton_Sil, Me.Button_Save, Me.NumericUpDown_URLPortu, Me.Text_PasswordAdm, Me.Text_Name, Me.Button_ModemOpen, Me.TextBox_GprsBaglanti, Me.TextBox_PortGsm, Me.Text_GprsApn, Me.comboBox_GprsMode, Me.Button_Cancel, Me.Text_UnitId, Me.Text_PhoneNumber, Me.Text_Operator, Me.Text_Revision, Me.Text_BackupBattery, Me.Text_Signal, Me.PictureBox21, Me.Text_GprsPortu, Me.Text_Imei, Me.Text_lac, Me.Text_Imsi, Me.Text_cId, Me.Label_Lac, Me.Label_CId, Me.ComboBox_Gsm, Me.Label3, Me.Label27})
        Me.txt_IP.Name = "txt_IP"
        Me.txt_PORT.Name = "txt_PORT"
        Me.Buton_Kurulum.Name = "Buton_Kurulum"
        Me.Buton_Kurulum.Text = "Buton_Kurulum"
        Me.Buton_Kurulum.AutoSize = True
        Me.COMPortu.Name = "COMPortu"
        Me.Text_UrlAddress.Name = "Text_UrlAddress"
        Me.Text_GsmNumber.Name = "Text_GsmNumber"
        Me.Text_GsmPasswd.Name = "Text_GsmPasswd"
        Me.datagrid.Name = "datagrid"
        Me.datagrid.Size = New System.Drawing.Size(760, 160)
        Me.AkisAnaMenu1.SetFlowBreak(Me.datagrid, True)
        Me.Temizle.Name = "Temizle"
        Me.Temizle.Text = "Temizle"
        Me.Temizle.AutoSize = True
        Me.Liste_GprsAyar.Name = "Liste_GprsAyar"
        Me.Text_IpAdres.Name = "Text_IpAdres"
        Me.Text_NetMask.Name = "Text_NetMask"
        Me.Text_Gateway.Name = "Text_Gateway"
        Me.Text_Dns1.Name = "Text_Dns1"
        Me.Text_Dns2.Name = "Text_Dns2"
        Me.Text_GprsPort.Name = "Text_GprsPort"
        Me.Text_GprsPassword.Name = "Text_GprsPassword"
        Me.Text_GprsDns.Name = "Text_GprsDns"
        Me.comboBox_Type.Name = "comboBox_Type"
        Me.PictureProgressBar.Name = "PictureProgressBar"
        Me.PictureProgressBar.Size = New System.Drawing.Size(200, 20)
        Me.Buton_Refresh.Name = "Buton_Refresh"
        Me.Buton_Refresh.Text = "Buton_Refresh"
        Me.Buton_Refresh.AutoSize = True
        Me.Buton_Sil.Name = "Buton_Sil"
        Me.Buton_Sil.Text = "Buton_Sil"
        Me.Buton_Sil.AutoSize = True
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Text = "Button_Save"
        Me.Button_Save.AutoSize = True
        Me.NumericUpDown_URLPortu.Name = "NumericUpDown_URLPortu"
        Me.Text_PasswordAdm.Name = "Text_PasswordAdm"
        Me.Text_Name.Name = "Text_Name"
        Me.Button_ModemOpen.Name = "Button_ModemOpen"
        Me.Button_ModemOpen.Text = "Button_ModemOpen"
        Me.Button_ModemOpen.AutoSize = True
        Me.TextBox_GprsBaglanti.Name = "TextBox_GprsBaglanti"
        Me.TextBox_PortGsm.Name = "TextBox_PortGsm"
        Me.Text_GprsApn.Name = "Text_GprsApn"
        Me.comboBox_GprsMode.Name = "comboBox_GprsMode"
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Text = "Button_Cancel"
        Me.Button_Cancel.AutoSize = True
        Me.Text_UnitId.Name = "Text_UnitId"
        Me.Text_PhoneNumber.Name = "Text_PhoneNumber"
        Me.Text_Operator.Name = "Text_Operator"
        Me.Text_Revision.Name = "Text_Revision"
        Me.Text_BackupBattery.Name = "Text_BackupBattery"
        Me.Text_Signal.Name = "Text_Signal"
        Me.PictureBox21.Name = "PictureBox21"
        Me.Text_GprsPortu.Name = "Text_GprsPortu"
        Me.Text_Imei.Name = "Text_Imei"
        Me.Text_lac.Name = "Text_lac"
        Me.Text_Imsi.Name = "Text_Imsi"
        Me.Text_cId.Name = "Text_cId"
        Me.Label_Lac.Name = "Label_Lac"
        Me.Label_Lac.Text = "Label_Lac"
        Me.Label_Lac.AutoSize = True
        Me.Label_CId.Name = "Label_CId"
        Me.Label_CId.Text = "Label_CId"
        Me.Label_CId.AutoSize = True
        Me.ComboBox_Gsm.Name = "ComboBox_Gsm"
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Label3"
        Me.Label3.AutoSize = True
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "Label27"
        Me.Label27.AutoSize = True
        '
        'Modem1
        '
        Me.Modem1.Controls.Add(Me.AkisModem1)
        Me.Modem1.Name = "Modem1"
        Me.Modem1.Text = "Modem1"
        Me.Modem1.UseVisualStyleBackColor = True
        Me.AkisModem1.AutoScroll = True
        Me.AkisModem1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AkisModem1.Name = "AkisModem1"
        Me.AkisModem1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TMemodembagla, Me.btn_gprs_basla, Me.btn_gprs_close, Me.lbl_durum, Me.txt_sayac_icerik, Me.str_isleme_giden, Me.bar_yukleme, Me.cbx_hata, Me.txt_numara, Me.lbl_list, Me.btn_sec_grupl, Me.hatayi_dis, Me.txt_nufus_kodu, Me.lbl_nufuskodu, Me.txt_kod_kodu, Me.lbl_kodkodu, Me.lbl_listeismi, Me.btn_list, Me.txt_miktar, Me.txt_alan1, Me.txt_alan2, Me.txt_alan3, Me.txt_alan4, Me.txt_alan5, Me.txt_alan6, Me.txt_alan7, Me.txt_alan8, Me.txt_alan9, Me.txt_alan10, Me.txt_alan11, Me.txt_alıcı_adı, Me.txt_mesaj_textbox, Me.Str_Grpl_hesap_numarası, Me.Str_grpl_Alıcı_Adı, Me.cbx_havale_list, Me.cbx_han_kodu, Me.cbx_kd_kodu, Me.cbx_mesaj_list, Me.btn_gonder_sms, Me.btn_gonder, Me.grubu_gonder, Me.lnk_liste, Me.lbl_sayac, Me.lbl_grup1, Me.lbl_grup2, Me.chk_tutucu, Me.chk_tutucu_hata, Me.chk_sms_filtre, Me.chk_sms_filtre_hata, Me.GprsGonder, Me.HizliSil, Me.Miktar, Me.Onceki, Me.Yeni, Me.Format1, Me.Format2, Me.Format3, Me.Yuklemeformat, Me.Yuklemeformat2, Me.Atasonmakeso, Me.Pluykle, Me.Yuklemegrid})
        Me.TMemodembagla.Name = "TMemodembagla"
        Me.TMemodembagla.Text = "TMemodembagla"
        Me.TMemodembagla.AutoSize = True
        Me.btn_gprs_basla.Name = "btn_gprs_basla"
        Me.btn_gprs_basla.Text = "btn_gprs_basla"
        Me.btn_gprs_basla.AutoSize = True
        Me.btn_gprs_close.Name = "btn_gprs_close"
        Me.btn_gprs_close.Text = "btn_gprs_close"
        Me.btn_gprs_close.AutoSize = True
        Me.lbl_durum.Name = "lbl_durum"
        Me.lbl_durum.Text = "lbl_durum"
        Me.lbl_durum.AutoSize = True
        Me.txt_sayac_icerik.Name = "txt_sayac_icerik"
        Me.str_isleme_giden.Name = "str_isleme_giden"
        Me.bar_yukleme.Name = "bar_yukleme"
        Me.bar_yukleme.Size = New System.Drawing.Size(200, 20)
        Me.cbx_hata.Name = "cbx_hata"
        Me.cbx_hata.Text = "cbx_hata"
        Me.cbx_hata.AutoSize = True
        Me.txt_numara.Name = "txt_numara"
        Me.lbl_list.Name = "lbl_list"
        Me.lbl_list.Text = "lbl_list"
        Me.lbl_list.AutoSize = True
        Me.btn_sec_grupl.Name = "btn_sec_grupl"
        Me.btn_sec_grupl.Text = "btn_sec_grupl"
        Me.btn_sec_grupl.AutoSize = True
        Me.hatayi_dis.Name = "hatayi_dis"
        Me.hatayi_dis.Text = "hatayi_dis"
        Me.hatayi_dis.AutoSize = True
        Me.txt_nufus_kodu.Name = "txt_nufus_kodu"
        Me.lbl_nufuskodu.Name = "lbl_nufuskodu"
        Me.lbl_nufuskodu.Text = "lbl_nufuskodu"
        Me.lbl_nufuskodu.AutoSize = True
        Me.txt_kod_kodu.Name = "txt_kod_kodu"
        Me.lbl_kodkodu.Name = "lbl_kodkodu"
        Me.lbl_kodkodu.Text = "lbl_kodkodu"
        Me.lbl_kodkodu.AutoSize = True
        Me.lbl_listeismi.Name = "lbl_listeismi"
        Me.lbl_listeismi.Text = "lbl_listeismi"
        Me.lbl_listeismi.AutoSize = True
        Me.btn_list.Name = "btn_list"
        Me.btn_list.Text = "btn_list"
        Me.btn_list.AutoSize = True
        Me.txt_miktar.Name = "txt_miktar"
        Me.txt_alan1.Name = "txt_alan1"
        Me.txt_alan2.Name = "txt_alan2"
        Me.txt_alan3.Name = "txt_alan3"
        Me.txt_alan4.Name = "txt_alan4"
        Me.txt_alan5.Name = "txt_alan5"
        Me.txt_alan6.Name = "txt_alan6"
        Me.txt_alan7.Name = "txt_alan7"
        Me.txt_alan8.Name = "txt_alan8"
        Me.txt_alan9.Name = "txt_alan9"
        Me.txt_alan10.Name = "txt_alan10"
        Me.txt_alan11.Name = "txt_alan11"
        Me.txt_alıcı_adı.Name = "txt_alıcı_adı"
        Me.txt_mesaj_textbox.Name = "txt_mesaj_textbox"
        Me.Str_Grpl_hesap_numarası.Name = "Str_Grpl_hesap_numarası"
        Me.Str_grpl_Alıcı_Adı.Name = "Str_grpl_Alıcı_Adı"
        Me.cbx_havale_list.Name = "cbx_havale_list"
        Me.cbx_han_kodu.Name = "cbx_han_kodu"
        Me.cbx_kd_kodu.Name = "cbx_kd_kodu"
        Me.cbx_mesaj_list.Name = "cbx_mesaj_list"
        Me.btn_gonder_sms.Name = "btn_gonder_sms"
        Me.btn_gonder_sms.Text = "btn_gonder_sms"
        Me.btn_gonder_sms.AutoSize = True
        Me.btn_gonder.Name = "btn_gonder"
        Me.btn_gonder.Text = "btn_gonder"
        Me.btn_gonder.AutoSize = True
        Me.grubu_gonder.Name = "grubu_gonder"
        Me.grubu_gonder.Text = "grubu_gonder"
        Me.grubu_gonder.AutoSize = True
        Me.lnk_liste.Name = "lnk_liste"
        Me.lnk_liste.Text = "lnk_liste"
        Me.lnk_liste.AutoSize = True
        Me.lbl_sayac.Name = "lbl_sayac"
        Me.lbl_sayac.Text = "lbl_sayac"
        Me.lbl_sayac.AutoSize = True
        Me.lbl_grup1.Name = "lbl_grup1"
        Me.lbl_grup1.Text = "lbl_grup1"
        Me.lbl_grup1.AutoSize = True
        Me.lbl_grup2.Name = "lbl_grup2"
        Me.lbl_grup2.Text = "lbl_grup2"
        Me.lbl_grup2.AutoSize = True
        Me.chk_tutucu.Name = "chk_tutucu"
        Me.chk_tutucu.Text = "chk_tutucu"
        Me.chk_tutucu.AutoSize = True
        Me.chk_tutucu_hata.Name = "chk_tutucu_hata"
        Me.chk_tutucu_hata.Text = "chk_tutucu_hata"
        Me.chk_tutucu_hata.AutoSize = True
        Me.chk_sms_filtre.Name = "chk_sms_filtre"
        Me.chk_sms_filtre.Text = "chk_sms_filtre"
        Me.chk_sms_filtre.AutoSize = True
        Me.chk_sms_filtre_hata.Name = "chk_sms_filtre_hata"
        Me.chk_sms_filtre_hata.Text = "chk_sms_filtre_hata"
        Me.chk_sms_filtre_hata.AutoSize = True
        Me.GprsGonder.Name = "GprsGonder"
        Me.GprsGonder.Text = "GprsGonder"
        Me.GprsGonder.AutoSize = True
        Me.HizliSil.Name = "HizliSil"
        Me.HizliSil.Text = "HizliSil"
        Me.HizliSil.AutoSize = True
        Me.Miktar.Name = "Miktar"
        Me.Onceki.Name = "Onceki"
        Me.Onceki.Text = "Onceki"
        Me.Onceki.AutoSize = True
        Me.Yeni.Name = "Yeni"
        Me.Yeni.Text = "Yeni"
        Me.Yeni.AutoSize = True
        Me.Format1.Name = "Format1"
        Me.Format2.Name = "Format2"
        Me.Format3.Name = "Format3"
        Me.Yuklemeformat.Name = "Yuklemeformat"
        Me.Yuklemeformat2.Name = "Yuklemeformat2"
        Me.Atasonmakeso.Name = "Atasonmakeso"
        Me.Pluykle.Name = "Pluykle"
        Me.Yuklemegrid.Name = "Yuklemegrid"
        Me.Yuklemegrid.Size = New System.Drawing.Size(760, 160)
        Me.AkisModem1.SetFlowBreak(Me.Yuklemegrid, True)
        '
        'TabEthernet
        '
        Me.TabEthernet.Controls.Add(Me.AkisEthernet)
        Me.TabEthernet.Name = "TabEthernet"
        Me.TabEthernet.Text = "Ethernet"
        Me.TabEthernet.UseVisualStyleBackColor = True
        Me.AkisEthernet.AutoScroll = True
        Me.AkisEthernet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AkisEthernet.Name = "AkisEthernet"
        Me.AkisEthernet.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtAddr, Me.txtAddress, Me.txtClientGwIP, Me.txtNetMask, Me.txtClientIp, Me.txtModemIp, Me.cmbMode, Me.txtTel, Me.cmdConnect, Me.cmdDisConnect, Me.FrmIrtibat, Me.Label443, Me.Label244, Me.Label273, Me.Label236, Me.Label247, Me.LblProportion10, Me.Label139, Me.cmdWAN, Me.chkAcceptRegisBytePulse, Me.cmdCloseWireless, Me.Label249, Me.Label254, Me.LblTaskerActive, Me.Label250, Me.cmdDisconPriceServer7, Me.Label242, Me.FraReset, Me.GroupBox8, Me.GroupBox10, Me.Label248, Me.Label131, Me.Label132, Me.Label270, Me.FraDisplayMode, Me.cmdHourly, Me.FraBackUpPower, Me.lblPowerType, Me.Label253, Me.cmdDisConProtocolConv, Me.LblModemType, Me.Label252, Me.Label266, Me.Label279, Me.Label60, Me.Label61, Me.Label62, Me.Label291, Me.Label52, Me.Frame6, Me.Label140, Me.ckAutoKeys, Me.Label313, Me.Label216, Me.Label217, Me.Label238, Me.FrameEthernet, Me.Frame2, Me.lblInfo, Me.Label161, Me.FrmDisplayMode, Me.Label88, Me.Label118, Me.Label256, Me.Label203, Me.Image10, Me.lblSDTimeout, Me.FrameSagDurum, Me.Label160, Me.Frame3, Me.LblToplama, Me.Tablo})
        Me.txtAddr.Name = "txtAddr"
        Me.txtAddress.Name = "txtAddress"
        Me.txtClientGwIP.Name = "txtClientGwIP"
        Me.txtNetMask.Name = "txtNetMask"
        Me.txtClientIp.Name = "txtClientIp"
        Me.txtModemIp.Name = "txtModemIp"
        Me.cmbMode.Name = "cmbMode"
        Me.txtTel.Name = "txtTel"
        Me.cmdConnect.Name = "cmdConnect"
        Me.cmdConnect.Text = "cmdConnect"
        Me.cmdConnect.AutoSize = True
        Me.cmdDisConnect.Name = "cmdDisConnect"
        Me.cmdDisConnect.Text = "cmdDisConnect"
        Me.cmdDisConnect.AutoSize = True
        Me.FrmIrtibat.Name = "FrmIrtibat"
        Me.FrmIrtibat.Text = "FrmIrtibat"
        Me.Label443.Name = "Label443"
        Me.Label443.Text = "Label443"
        Me.Label443.AutoSize = True
        Me.Label244.Name = "Label244"
        Me.Label244.Text = "Label244"
        Me.Label244.AutoSize = True
        Me.Label273.Name = "Label273"
        Me.Label273.Text = "Label273"
        Me.Label273.AutoSize = True
        Me.Label236.Name = "Label236"
        Me.Label236.Text = "Label236"
        Me.Label236.AutoSize = True
        Me.Label247.Name = "Label247"
        Me.Label247.Text = "Label247"
        Me.Label247.AutoSize = True
        Me.LblProportion10.Name = "LblProportion10"
        Me.LblProportion10.Text = "LblProportion10"
        Me.LblProportion10.AutoSize = True
        Me.Label139.Name = "Label139"
        Me.Label139.Text = "Label139"
        Me.Label139.AutoSize = True
        Me.cmdWAN.Name = "cmdWAN"
        Me.cmdWAN.Text = "cmdWAN"
        Me.cmdWAN.AutoSize = True
        Me.chkAcceptRegisBytePulse.Name = "chkAcceptRegisBytePulse"
        Me.chkAcceptRegisBytePulse.Text = "chkAcceptRegisBytePulse"
        Me.chkAcceptRegisBytePulse.AutoSize = True
        Me.cmdCloseWireless.Name = "cmdCloseWireless"
        Me.cmdCloseWireless.Text = "cmdCloseWireless"
        Me.cmdCloseWireless.AutoSize = True
        Me.Label249.Name = "Label249"
        Me.Label249.Text = "Label249"
        Me.Label249.AutoSize = True
        Me.Label254.Name = "Label254"
        Me.Label254.Text = "Label254"
        Me.Label254.AutoSize = True
        Me.LblTaskerActive.Name = "LblTaskerActive"
        Me.LblTaskerActive.Text = "LblTaskerActive"
        Me.LblTaskerActive.AutoSize = True
        Me.Label250.Name = "Label250"
        Me.Label250.Text = "Label250"
        Me.Label250.AutoSize = True
        Me.cmdDisconPriceServer7.Name = "cmdDisconPriceServer7"
        Me.cmdDisconPriceServer7.Text = "cmdDisconPriceServer7"
        Me.cmdDisconPriceServer7.AutoSize = True
        Me.Label242.Name = "Label242"
        Me.Label242.Text = "Label242"
        Me.Label242.AutoSize = True
        Me.FraReset.Name = "FraReset"
        Me.FraReset.Text = "FraReset"
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Text = "GroupBox8"
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Text = "GroupBox10"
        Me.Label248.Name = "Label248"
        Me.Label248.Text = "Label248"
        Me.Label248.AutoSize = True
        Me.Label131.Name = "Label131"
        Me.Label131.Text = "Label131"
        Me.Label131.AutoSize = True
        Me.Label132.Name = "Label132"
        Me.Label132.Text = "Label132"
        Me.Label132.AutoSize = True
        Me.Label270.Name = "Label270"
        Me.Label270.Text = "Label270"
        Me.Label270.AutoSize = True
        Me.FraDisplayMode.Name = "FraDisplayMode"
        Me.FraDisplayMode.Text = "FraDisplayMode"
        Me.cmdHourly.Name = "cmdHourly"
        Me.cmdHourly.Text = "cmdHourly"
        Me.cmdHourly.AutoSize = True
        Me.FraBackUpPower.Name = "FraBackUpPower"
        Me.FraBackUpPower.Text = "FraBackUpPower"
        Me.lblPowerType.Name = "lblPowerType"
        Me.lblPowerType.Text = "lblPowerType"
        Me.lblPowerType.AutoSize = True
        Me.Label253.Name = "Label253"
        Me.Label253.Text = "Label253"
        Me.Label253.AutoSize = True
        Me.cmdDisConProtocolConv.Name = "cmdDisConProtocolConv"
        Me.cmdDisConProtocolConv.Text = "cmdDisConProtocolConv"
        Me.cmdDisConProtocolConv.AutoSize = True
        Me.LblModemType.Name = "LblModemType"
        Me.LblModemType.Text = "LblModemType"
        Me.LblModemType.AutoSize = True
        Me.Label252.Name = "Label252"
        Me.Label252.Text = "Label252"
        Me.Label252.AutoSize = True
        Me.Label266.Name = "Label266"
        Me.Label266.Text = "Label266"
        Me.Label266.AutoSize = True
        Me.Label279.Name = "Label279"
        Me.Label279.Text = "Label279"
        Me.Label279.AutoSize = True
        Me.Label60.Name = "Label60"
        Me.Label60.Text = "Label60"
        Me.Label60.AutoSize = True
        Me.Label61.Name = "Label61"
        Me.Label61.Text = "Label61"
        Me.Label61.AutoSize = True
        Me.Label62.Name = "Label62"
        Me.Label62.Text = "Label62"
        Me.Label62.AutoSize = True
        Me.Label291.Name = "Label291"
        Me.Label291.Text = "Label291"
        Me.Label291.AutoSize = True
        Me.Label52.Name = "Label52"
        Me.Label52.Text = "Label52"
        Me.Label52.AutoSize = True
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Text = "Frame6"
        Me.Label140.Name = "Label140"
        Me.Label140.Text = "Label140"
        Me.Label140.AutoSize = True
        Me.ckAutoKeys.Name = "ckAutoKeys"
        Me.ckAutoKeys.Text = "ckAutoKeys"
        Me.ckAutoKeys.AutoSize = True
        Me.Label313.Name = "Label313"
        Me.Label313.Text = "Label313"
        Me.Label313.AutoSize = True
        Me.Label216.Name = "Label216"
        Me.Label216.Text = "Label216"
        Me.Label216.AutoSize = True
        Me.Label217.Name = "Label217"
        Me.Label217.Text = "Label217"
        Me.Label217.AutoSize = True
        Me.Label238.Name = "Label238"
        Me.Label238.Text = "Label238"
        Me.Label238.AutoSize = True
        Me.FrameEthernet.Name = "FrameEthernet"
        Me.FrameEthernet.Text = "FrameEthernet"
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Text = "Frame2"
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Text = "lblInfo"
        Me.lblInfo.AutoSize = True
        Me.Label161.Name = "Label161"
        Me.Label161.Text = "Label161"
        Me.Label161.AutoSize = True
        Me.FrmDisplayMode.Name = "FrmDisplayMode"
        Me.FrmDisplayMode.Text = "FrmDisplayMode"
        Me.Label88.Name = "Label88"
        Me.Label88.Text = "Label88"
        Me.Label88.AutoSize = True
        Me.Label118.Name = "Label118"
        Me.Label118.Text = "Label118"
        Me.Label118.AutoSize = True
        Me.Label256.Name = "Label256"
        Me.Label256.Text = "Label256"
        Me.Label256.AutoSize = True
        Me.Label203.Name = "Label203"
        Me.Label203.Text = "Label203"
        Me.Label203.AutoSize = True
        Me.Image10.Name = "Image10"
        Me.Image10.Text = "Image10"
        Me.Image10.AutoSize = True
        Me.lblSDTimeout.Name = "lblSDTimeout"
        Me.lblSDTimeout.Text = "lblSDTimeout"
        Me.lblSDTimeout.AutoSize = True
        Me.FrameSagDurum.Name = "FrameSagDurum"
        Me.FrameSagDurum.Text = "FrameSagDurum"
        Me.Label160.Name = "Label160"
        Me.Label160.Text = "Label160"
        Me.Label160.AutoSize = True
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Text = "Frame3"
        Me.LblToplama.Name = "LblToplama"
        Me.LblToplama.Text = "LblToplama"
        Me.LblToplama.AutoSize = True
        Me.Tablo.Name = "Tablo"
        Me.Tablo.Size = New System.Drawing.Size(760, 160)
        Me.AkisEthernet.SetFlowBreak(Me.Tablo, True)
        '
        'TabDurum
        '
        Me.TabDurum.Controls.Add(Me.AkisDurum)
        Me.TabDurum.Name = "TabDurum"
        Me.TabDurum.Text = "Durum"
        Me.TabDurum.UseVisualStyleBackColor = True
        Me.AkisDurum.AutoScroll = True
        Me.AkisDurum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AkisDurum.Name = "AkisDurum"
        Me.AkisDurum.Controls.AddRange(New System.Windows.Forms.Control() {Me.Cprogkaynak, Me.ProgressBar1, Me.TextBox1, Me.Panel1, Me.tumlimit, Me.sstart, Me.cbflush, Me.cbftp, Me.Cbprofile, Me.cbprofiled, Me.suck_swing2, Me.suck_swing4, Me.KCYC, Me.txtClfotmsn, Me.txtCarektor1, Me.txtCarektor2, Me.txtTsetupmsn, Me.txtOhsure, Me.txtSno, Me.txtSsure, Me.txtSesik, Me.txtSisik, Me.txtSseri, Me.txtBaud, Me.txtSayicalis, Me.txtToplamLimit, Me.txtZamanBilgisi1, Me.txtZamanBilgisi2, Me.txtZamanBilgisi3, Me.txtOsure, Me.txtSayicim, Me.txtSuingTeleI, Me.txtNumaratorSuKapalı, Me.txtNumaratorPuKapalı, Me.txtNumaratorDoluBosAAcık, Me.txtNumaratorDoluBosAKapalı, Me.txtDoluBosCurKapalı, Me.txtPulstimeseri, Me.txtCuringcur, Me.txtGuctrifazrolesi, Me.txtPasifCalısma, Me.txtA30dStop, Me.txtAddresses, Me.txtTbkayan, Me.txtTeleMesaj, Me.chkShowProfile, Me.chkSetupProfile, Me.chkFtpSetup, Me.chkFtpProfile, Me.chkSetFtpProfile, Me.chkYeniProfil, Me.chkCftp, Me.chkModemIp, Me.chkGprsActive, Me.chkModemBaud, Me.chkMsgKontrol, Me.chkMsgIptal, Me.chkBekleyenCrc, Me.chkStartDate, Me.chkDuration, Me.chkDebugOnly, Me.chkDebugWith, Me.chkFtplogin, Me.chkDebugOff, Me.chkSimpleNameHeader, Me.chkCstd, Me.chkCftps, Me.chkCloseGprs, Me.chkDosyaKodu, Me.chkOK, Me.chkFtpVar, Me.chkFtpFilter, Me.chkKuyrukTink1, Me.chkKuyrukTink2, Me.chkGprsCinsi, Me.chkGsmCinsi, Me.chkCWindow})
        Me.Cprogkaynak.Name = "Cprogkaynak"
        Me.Cprogkaynak.Size = New System.Drawing.Size(200, 20)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Text = "ProgressBar1"
        Me.ProgressBar1.AutoSize = True
        Me.TextBox1.Name = "TextBox1"
        Me.Panel1.Name = "Panel1"
        Me.tumlimit.Name = "tumlimit"
        Me.sstart.Name = "sstart"
        Me.cbflush.Name = "cbflush"
        Me.cbftp.Name = "cbftp"
        Me.Cbprofile.Name = "Cbprofile"
        Me.cbprofiled.Name = "cbprofiled"
        Me.suck_swing2.Name = "suck_swing2"
        Me.suck_swing4.Name = "suck_swing4"
        Me.KCYC.Name = "KCYC"
        Me.txtClfotmsn.Name = "txtClfotmsn"
        Me.txtCarektor1.Name = "txtCarektor1"
        Me.txtCarektor2.Name = "txtCarektor2"
        Me.txtTsetupmsn.Name = "txtTsetupmsn"
        Me.txtOhsure.Name = "txtOhsure"
        Me.txtSno.Name = "txtSno"
        Me.txtSsure.Name = "txtSsure"
        Me.txtSesik.Name = "txtSesik"
        Me.txtSisik.Name = "txtSisik"
        Me.txtSseri.Name = "txtSseri"
        Me.txtBaud.Name = "txtBaud"
        Me.txtSayicalis.Name = "txtSayicalis"
        Me.txtToplamLimit.Name = "txtToplamLimit"
        Me.txtZamanBilgisi1.Name = "txtZamanBilgisi1"
        Me.txtZamanBilgisi2.Name = "txtZamanBilgisi2"
        Me.txtZamanBilgisi3.Name = "txtZamanBilgisi3"
        Me.txtOsure.Name = "txtOsure"
        Me.txtSayicim.Name = "txtSayicim"
        Me.txtSuingTeleI.Name = "txtSuingTeleI"
        Me.txtNumaratorSuKapalı.Name = "txtNumaratorSuKapalı"
        Me.txtNumaratorPuKapalı.Name = "txtNumaratorPuKapalı"
        Me.txtNumaratorDoluBosAAcık.Name = "txtNumaratorDoluBosAAcık"
        Me.txtNumaratorDoluBosAKapalı.Name = "txtNumaratorDoluBosAKapalı"
        Me.txtDoluBosCurKapalı.Name = "txtDoluBosCurKapalı"
        Me.txtPulstimeseri.Name = "txtPulstimeseri"
        Me.txtCuringcur.Name = "txtCuringcur"
        Me.txtGuctrifazrolesi.Name = "txtGuctrifazrolesi"
        Me.txtPasifCalısma.Name = "txtPasifCalısma"
        Me.txtA30dStop.Name = "txtA30dStop"
        Me.txtAddresses.Name = "txtAddresses"
        Me.txtTbkayan.Name = "txtTbkayan"
        Me.txtTeleMesaj.Name = "txtTeleMesaj"
        Me.chkShowProfile.Name = "chkShowProfile"
        Me.chkShowProfile.Text = "chkShowProfile"
        Me.chkShowProfile.AutoSize = True
        Me.chkSetupProfile.Name = "chkSetupProfile"
        Me.chkSetupProfile.Text = "chkSetupProfile"
        Me.chkSetupProfile.AutoSize = True
        Me.chkFtpSetup.Name = "chkFtpSetup"
        Me.chkFtpSetup.Text = "chkFtpSetup"
        Me.chkFtpSetup.AutoSize = True
        Me.chkFtpProfile.Name = "chkFtpProfile"
        Me.chkFtpProfile.Text = "chkFtpProfile"
        Me.chkFtpProfile.AutoSize = True
        Me.chkSetFtpProfile.Name = "chkSetFtpProfile"
        Me.chkSetFtpProfile.Text = "chkSetFtpProfile"
        Me.chkSetFtpProfile.AutoSize = True
        Me.chkYeniProfil.Name = "chkYeniProfil"
        Me.chkYeniProfil.Text = "chkYeniProfil"
        Me.chkYeniProfil.AutoSize = True
        Me.chkCftp.Name = "chkCftp"
        Me.chkCftp.Text = "chkCftp"
        Me.chkCftp.AutoSize = True
        Me.chkModemIp.Name = "chkModemIp"
        Me.chkModemIp.Text = "chkModemIp"
        Me.chkModemIp.AutoSize = True
        Me.chkGprsActive.Name = "chkGprsActive"
        Me.chkGprsActive.Text = "chkGprsActive"
        Me.chkGprsActive.AutoSize = True
        Me.chkModemBaud.Name = "chkModemBaud"
        Me.chkModemBaud.Text = "chkModemBaud"
        Me.chkModemBaud.AutoSize = True
        Me.chkMsgKontrol.Name = "chkMsgKontrol"
        Me.chkMsgKontrol.Text = "chkMsgKontrol"
        Me.chkMsgKontrol.AutoSize = True
        Me.chkMsgIptal.Name = "chkMsgIptal"
        Me.chkMsgIptal.Text = "chkMsgIptal"
        Me.chkMsgIptal.AutoSize = True
        Me.chkBekleyenCrc.Name = "chkBekleyenCrc"
        Me.chkBekleyenCrc.Text = "chkBekleyenCrc"
        Me.chkBekleyenCrc.AutoSize = True
        Me.chkStartDate.Name = "chkStartDate"
        Me.chkStartDate.Text = "chkStartDate"
        Me.chkStartDate.AutoSize = True
        Me.chkDuration.Name = "chkDuration"
        Me.chkDuration.Text = "chkDuration"
        Me.chkDuration.AutoSize = True
        Me.chkDebugOnly.Name = "chkDebugOnly"
        Me.chkDebugOnly.Text = "chkDebugOnly"
        Me.chkDebugOnly.AutoSize = True
        Me.chkDebugWith.Name = "chkDebugWith"
        Me.chkDebugWith.Text = "chkDebugWith"
        Me.chkDebugWith.AutoSize = True
        Me.chkFtplogin.Name = "chkFtplogin"
        Me.chkFtplogin.Text = "chkFtplogin"
        Me.chkFtplogin.AutoSize = True
        Me.chkDebugOff.Name = "chkDebugOff"
        Me.chkDebugOff.Text = "chkDebugOff"
        Me.chkDebugOff.AutoSize = True
        Me.chkSimpleNameHeader.Name = "chkSimpleNameHeader"
        Me.chkSimpleNameHeader.Text = "chkSimpleNameHeader"
        Me.chkSimpleNameHeader.AutoSize = True
        Me.chkCstd.Name = "chkCstd"
        Me.chkCstd.Text = "chkCstd"
        Me.chkCstd.AutoSize = True
        Me.chkCftps.Name = "chkCftps"
        Me.chkCftps.Text = "chkCftps"
        Me.chkCftps.AutoSize = True
        Me.chkCloseGprs.Name = "chkCloseGprs"
        Me.chkCloseGprs.Text = "chkCloseGprs"
        Me.chkCloseGprs.AutoSize = True
        Me.chkDosyaKodu.Name = "chkDosyaKodu"
        Me.chkDosyaKodu.Text = "chkDosyaKodu"
        Me.chkDosyaKodu.AutoSize = True
        Me.chkOK.Name = "chkOK"
        Me.chkOK.Text = "chkOK"
        Me.chkOK.AutoSize = True
        Me.chkFtpVar.Name = "chkFtpVar"
        Me.chkFtpVar.Text = "chkFtpVar"
        Me.chkFtpVar.AutoSize = True
        Me.chkFtpFilter.Name = "chkFtpFilter"
        Me.chkFtpFilter.Text = "chkFtpFilter"
        Me.chkFtpFilter.AutoSize = True
        Me.chkKuyrukTink1.Name = "chkKuyrukTink1"
        Me.chkKuyrukTink1.Text = "chkKuyrukTink1"
        Me.chkKuyrukTink1.AutoSize = True
        Me.chkKuyrukTink2.Name = "chkKuyrukTink2"
        Me.chkKuyrukTink2.Text = "chkKuyrukTink2"
        Me.chkKuyrukTink2.AutoSize = True
        Me.chkGprsCinsi.Name = "chkGprsCinsi"
        Me.chkGprsCinsi.Text = "chkGprsCinsi"
        Me.chkGprsCinsi.AutoSize = True
        Me.chkGsmCinsi.Name = "chkGsmCinsi"
        Me.chkGsmCinsi.Text = "chkGsmCinsi"
        Me.chkGsmCinsi.AutoSize = True
        Me.chkCWindow.Name = "chkCWindow"
        Me.chkCWindow.Text = "chkCWindow"
        Me.chkCWindow.AutoSize = True
        Me.DataGridView1.Name = "DataGridView1"
        '
        'TabIstasyonlar
        '
        Me.TabIstasyonlar.Controls.Add(Me.AkisIstasyonlar)
        Me.TabIstasyonlar.Name = "TabIstasyonlar"
        Me.TabIstasyonlar.Text = "İstasyonlar"
        Me.TabIstasyonlar.UseVisualStyleBackColor = True
        Me.AkisIstasyonlar.AutoScroll = True
        Me.AkisIstasyonlar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AkisIstasyonlar.Name = "AkisIstasyonlar"
        Me.AkisIstasyonlar.Controls.AddRange(New System.Windows.Forms.Control() {Me.KisiListesi, Me.GprsFirmaAdi, Me.TelSayisi, Me.GprsIMEI, Me.GprsModel, Me.GprsNot, Me.iLkGPRSsaat, Me.iLkGPRStarih, Me.sonGPRSsaat, Me.SonGPRStarih, Me.sGPRSsaat1, Me.sGPRSdkk1, Me.sGPRSssn1, Me.sGPRSsaat2, Me.sGPRSdkk2, Me.sGPRSssn2, Me.beastsChannelLimit, Me.RealChannelAmount, Me.RealChannelFreq, Me.beatsYazi, Me.beastsTemp, Me.m24baudrate, Me.m18baudrate, Me.m96baudrate, Me.m10baudrate, Me.m24bit, Me.m18bit, Me.m96bit, Me.m10bit, Me.RSSI, Me.RSSIBit, Me.M24, Me.InternetBaglantisi, Me.BeatsPatientName, Me.BeatsPatientBirthDate, Me.BeatsPatientSocialInsurance, Me.BeatsBasalDoseRateTimer, Me.BeatsBasalDefaultDoseRate, Me.ExtendedBasalTimer})
        Me.KisiListesi.Name = "KisiListesi"
        Me.KisiListesi.Size = New System.Drawing.Size(760, 160)
        Me.AkisIstasyonlar.SetFlowBreak(Me.KisiListesi, True)
        Me.GprsFirmaAdi.Name = "GprsFirmaAdi"
        Me.TelSayisi.Name = "TelSayisi"
        Me.GprsIMEI.Name = "GprsIMEI"
        Me.GprsModel.Name = "GprsModel"
        Me.GprsNot.Name = "GprsNot"
        Me.iLkGPRSsaat.Name = "iLkGPRSsaat"
        Me.iLkGPRStarih.Name = "iLkGPRStarih"
        Me.sonGPRSsaat.Name = "sonGPRSsaat"
        Me.SonGPRStarih.Name = "SonGPRStarih"
        Me.sGPRSsaat1.Name = "sGPRSsaat1"
        Me.sGPRSdkk1.Name = "sGPRSdkk1"
        Me.sGPRSssn1.Name = "sGPRSssn1"
        Me.sGPRSsaat2.Name = "sGPRSsaat2"
        Me.sGPRSdkk2.Name = "sGPRSdkk2"
        Me.sGPRSssn2.Name = "sGPRSssn2"
        Me.beastsChannelLimit.Name = "beastsChannelLimit"
        Me.RealChannelAmount.Name = "RealChannelAmount"
        Me.RealChannelFreq.Name = "RealChannelFreq"
        Me.beatsYazi.Name = "beatsYazi"
        Me.beastsTemp.Name = "beastsTemp"
        Me.m24baudrate.Name = "m24baudrate"
        Me.m18baudrate.Name = "m18baudrate"
        Me.m96baudrate.Name = "m96baudrate"
        Me.m10baudrate.Name = "m10baudrate"
        Me.m24bit.Name = "m24bit"
        Me.m18bit.Name = "m18bit"
        Me.m96bit.Name = "m96bit"
        Me.m10bit.Name = "m10bit"
        Me.RSSI.Name = "RSSI"
        Me.RSSI.Text = "RSSI"
        Me.RSSI.AutoSize = True
        Me.RSSIBit.Name = "RSSIBit"
        Me.RSSIBit.Text = "RSSIBit"
        Me.RSSIBit.AutoSize = True
        Me.M24.Name = "M24"
        Me.M24.Text = "M24"
        Me.M24.AutoSize = True
        Me.InternetBaglantisi.Name = "InternetBaglantisi"
        Me.InternetBaglantisi.Text = "InternetBaglantisi"
        Me.InternetBaglantisi.AutoSize = True
        Me.BeatsPatientName.Name = "BeatsPatientName"
        Me.BeatsPatientName.Text = "BeatsPatientName"
        Me.BeatsPatientName.AutoSize = True
        Me.BeatsPatientBirthDate.Name = "BeatsPatientBirthDate"
        Me.BeatsPatientBirthDate.Text = "BeatsPatientBirthDate"
        Me.BeatsPatientBirthDate.AutoSize = True
        Me.BeatsPatientSocialInsurance.Name = "BeatsPatientSocialInsurance"
        Me.BeatsPatientSocialInsurance.Text = "BeatsPatientSocialInsurance"
        Me.BeatsPatientSocialInsurance.AutoSize = True
        Me.BeatsBasalDoseRateTimer.Name = "BeatsBasalDoseRateTimer"
        Me.BeatsBasalDoseRateTimer.Text = "BeatsBasalDoseRateTimer"
        Me.BeatsBasalDoseRateTimer.AutoSize = True
        Me.BeatsBasalDefaultDoseRate.Name = "BeatsBasalDefaultDoseRate"
        Me.BeatsBasalDefaultDoseRate.Text = "BeatsBasalDefaultDoseRate"
        Me.BeatsBasalDefaultDoseRate.AutoSize = True
        Me.ExtendedBasalTimer.Name = "ExtendedBasalTimer"
        Me.ExtendedBasalTimer.Text = "ExtendedBasalTimer"
        Me.ExtendedBasalTimer.AutoSize = True
        '
        'datagrid, Yuklemegrid, Tablo, DataGridView1, KisiListesi
        '
        Me.datagrid.Columns.Add("UrlAddress", "UrlAddress")
        Me.datagrid.Columns.Add("GsmNumber", "GsmNumber")
        Me.datagrid.Columns.Add("GsmPasswd", "GsmPasswd")
        Me.Yuklemegrid.Columns.Add("RowsNumber", "No")
        For i As Integer = 0 To 24
            Me.Tablo.Columns.Add("Tablo" & i, "")
        Next
        For i As Integer = 0 To 52
            Me.DataGridView1.Columns.Add("Kolon" & i, CStr(i))
        Next
        Me.cAd.HeaderText = "Ad"
        Me.cAd.Name = "cAd"
        Me.cSoyad.HeaderText = "Soyad"
        Me.cSoyad.Name = "cSoyad"
        Me.cTelefonNo.HeaderText = "Telefon No"
        Me.cTelefonNo.Name = "cTelefonNo"
        Me.cEmail.HeaderText = "E-posta"
        Me.cEmail.Name = "cEmail"
        Me.cAciklama.HeaderText = "Açıklama"
        Me.cAciklama.Name = "cAciklama"
        Me.cileti.HeaderText = "İleti"
        Me.cileti.Name = "cileti"
        Me.STATE.HeaderText = "Durum"
        Me.STATE.Name = "STATE"
        Me.cFirma.HeaderText = "Firma"
        Me.cFirma.Name = "cFirma"
        Me.cAltFirma.HeaderText = "Alt Firma"
        Me.cAltFirma.Name = "cAltFirma"
        Me.C1.HeaderText = "C1"
        Me.C1.Name = "C1"
        Me.C2.HeaderText = "C2"
        Me.C2.Name = "C2"
        Me.C3.HeaderText = "C3"
        Me.C3.Name = "C3"
        Me.C4.HeaderText = "C4"
        Me.C4.Name = "C4"
        Me.C5.HeaderText = "C5"
        Me.C5.Name = "C5"
        Me.C6.HeaderText = "C6"
        Me.C6.Name = "C6"
        Me.KisiListesi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cAd, Me.cSoyad, Me.cTelefonNo, Me.cEmail, Me.cAciklama, Me.cileti, Me.STATE})
        Me.KisiListesi.Columns.Add("cTip", "Tip")
        Me.KisiListesi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cFirma, Me.cAltFirma, Me.C1, Me.C2, Me.C3, Me.C4, Me.C5, Me.C6})
        Me.Liste_GprsAyar.Multiline = True
        Me.Liste_GprsAyar.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Liste_GprsAyar.Size = New System.Drawing.Size(400, 80)
        Me.cmbMode.Items.AddRange(New Object() {"1", "2"})
        Me.TextBox1.Text = "1"
        Me.HataMesaj.ContainerControl = Me
        '
        'Olaylar
        '
        AddHandler Me.Buton_Kurulum.Click, AddressOf Me.Buton_Kurulum_Click
        AddHandler Me.Temizle.Click, AddressOf Me.Buton_Temizle
        AddHandler Me.datagrid.CellClick, AddressOf Me.DataGridView_Gsm_CellMouseClick
        AddHandler Me.TMemodembagla.Click, AddressOf Me.TMemodembagla_Click
        AddHandler Me.btn_gprs_basla.Click, AddressOf Me.btn_gprs_basla_Click
        AddHandler Me.btn_gprs_close.Click, AddressOf Me.btn_gprs_close_Click
        AddHandler Me.hatayi_dis.Click, AddressOf Me.hatayi_dis_Click
        AddHandler Me.cbx_hata.Click, AddressOf Me.cbx_hata_Click
        AddHandler Me.txt_nufus_kodu.KeyPress, AddressOf Me.txt_nufus_kodu_KeyPress
        AddHandler Me.txt_kod_kodu.KeyPress, AddressOf Me.txt_kod_kodu_KeyPress
        AddHandler Me.txt_numara.KeyPress, AddressOf Me.txt_numara_KeyPress
        AddHandler Me.txt_miktar.TextChanged, AddressOf Me.TumMiktarGuncelle
        AddHandler Me.btn_list.Click, AddressOf Me.btn_list_Click
        AddHandler Me.txt_nufus_kodu.Click, AddressOf Me.txt_nufus_kodu_Click
        AddHandler Me.cmdDisConnect.Click, AddressOf Me.cmdDisConnect_Click
        AddHandler Me.cmdConnect.Click, AddressOf Me.cmdConnect_Click
        AddHandler Me.HizliSil.MouseClick, AddressOf Me.HizliSil_MouseClick
        AddHandler Me.GprsGonder.MouseClick, AddressOf Me.GprsGonder_MouseClick
        AddHandler Me.Miktar.KeyPress, AddressOf Me.Miktar_KeyPress
        '
        'GprsModem
        '
        ' Each input is shown after a label with its name.
        For Each akis In New System.Windows.Forms.FlowLayoutPanel() {Me.AkisAnaMenu1, Me.AkisModem1, Me.AkisEthernet, Me.AkisDurum, Me.AkisIstasyonlar}
            For Each kutu In akis.Controls.Cast(Of System.Windows.Forms.Control)().Where(Function(k) TypeOf k Is System.Windows.Forms.TextBox OrElse TypeOf k Is System.Windows.Forms.ComboBox OrElse TypeOf k Is System.Windows.Forms.NumericUpDown OrElse TypeOf k Is System.Windows.Forms.ProgressBar).ToList()
                Dim etiket As New System.Windows.Forms.Label() With {.Text = kutu.Name, .AutoSize = True, .UseMnemonic = False, .Margin = New System.Windows.Forms.Padding(6, 6, 0, 0)}
                akis.Controls.Add(etiket)
                akis.Controls.SetChildIndex(etiket, akis.Controls.GetChildIndex(kutu))
            Next
        Next
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.TabMenu)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "GprsModem"
        Me.Text = "GprsModem"
        Me.TabMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
        ' Station import and stop, settings upload, printing, and the controls the setters write
        Me.IstasyonSayfasi = New System.Windows.Forms.TabPage() : Me.IstasyonSayfasi.Name = "IstasyonSayfasi" : Me.IstasyonSayfasi.Text = "İstasyon Mesajları"
        Me.AyarSayfasi = New System.Windows.Forms.TabPage() : Me.AyarSayfasi.Name = "AyarSayfasi" : Me.AyarSayfasi.Text = "Ayar Yükleme"
        Me.DurumSayfasi = New System.Windows.Forms.TabPage() : Me.DurumSayfasi.Name = "DurumSayfasi" : Me.DurumSayfasi.Text = "Cihaz Durumu"
        Me.IstasyonAkisi = New System.Windows.Forms.FlowLayoutPanel() : Me.IstasyonAkisi.Dock = System.Windows.Forms.DockStyle.Fill : Me.IstasyonAkisi.AutoScroll = True : Me.IstasyonSayfasi.Controls.Add(Me.IstasyonAkisi)
        Me.AyarAkisi = New System.Windows.Forms.FlowLayoutPanel() : Me.AyarAkisi.Dock = System.Windows.Forms.DockStyle.Fill : Me.AyarAkisi.AutoScroll = True : Me.AyarSayfasi.Controls.Add(Me.AyarAkisi)
        Me.DurumAkisi = New System.Windows.Forms.FlowLayoutPanel() : Me.DurumAkisi.Dock = System.Windows.Forms.DockStyle.Fill : Me.DurumAkisi.AutoScroll = True : Me.DurumSayfasi.Controls.Add(Me.DurumAkisi)
        Me.TabMenu.TabPages.AddRange(New System.Windows.Forms.TabPage() {Me.IstasyonSayfasi, Me.AyarSayfasi, Me.DurumSayfasi})
        ' station messages
        Me.Button1 = New System.Windows.Forms.Button() : Me.Button1.Name = "Button1" : Me.Button1.Text = "Mesaj Al" : Me.Button1.AutoSize = True
        Me.Button2 = New System.Windows.Forms.Button() : Me.Button2.Name = "Button2" : Me.Button2.Text = "Durdur" : Me.Button2.AutoSize = True
        Me.cmbPort = New System.Windows.Forms.ComboBox() : Me.cmbPort.Name = "cmbPort" : Me.cmbPort.Enabled = False
        Me.CaptionName = New System.Windows.Forms.Label() : Me.CaptionName.Name = "CaptionName" : Me.CaptionName.AutoSize = True : Me.CaptionName.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.IstasyonAkisi.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.Button2, Me.cmbPort, Me.CaptionName, Me.DataGridView1})
        Me.IstasyonAkisi.SetFlowBreak(Me.CaptionName, True)
        Me.DataGridView1.Size = New System.Drawing.Size(770, 420)
        Dim istasyonKolonlari As String() = {_no, _waterlevel, _kode, _hour, _data, _datetime, _rainfall, _ph, _temp, _tds, _salinity, _do, _param1, _param2, _param3, _tdate}
        Dim istasyonBasliklari As String() = {"No", "Su Seviyesi", "Kod", "Saat", "Veri", "İstasyon Zamanı", "Yağış", "pH", "Sıcaklık", "TDS", "Tuzluluk", "Çözünmüş O2", "Param 1", "Param 2", "Param 3", "Alınma Zamanı"}
        For i As Integer = 0 To istasyonKolonlari.Length - 1
            Me.DataGridView1.Columns(i).Name = istasyonKolonlari(i)
            Me.DataGridView1.Columns(i).HeaderText = istasyonBasliklari(i)
        Next
        ' settings upload and printing
        Me.TelYukle = New System.Windows.Forms.Button() : Me.TelYukle.Name = "TelYukle" : Me.TelYukle.Text = "Telefon Yükle" : Me.TelYukle.AutoSize = True
        Me.VeriOkuButton = New System.Windows.Forms.Button() : Me.VeriOkuButton.Name = "VeriOkuButton" : Me.VeriOkuButton.Text = "Veri Oku" : Me.VeriOkuButton.AutoSize = True
        Me.ButtonYukle = New System.Windows.Forms.Button() : Me.ButtonYukle.Name = "ButtonYukle" : Me.ButtonYukle.Text = "Yükle" : Me.ButtonYukle.AutoSize = True
        Me.BtnVerAktar = New System.Windows.Forms.Button() : Me.BtnVerAktar.Name = "BtnVerAktar" : Me.BtnVerAktar.Text = "Veri Aktar" : Me.BtnVerAktar.AutoSize = True
        Me.Sistem = New System.Windows.Forms.Button() : Me.Sistem.Name = "Sistem" : Me.Sistem.Text = "Sistem" : Me.Sistem.AutoSize = True
        Me.PrintPreview = New System.Windows.Forms.Button() : Me.PrintPreview.Name = "PrintPreview" : Me.PrintPreview.Text = "Önizleme" : Me.PrintPreview.AutoSize = True
        Me.PrintButton = New System.Windows.Forms.Button() : Me.PrintButton.Name = "PrintButton" : Me.PrintButton.Text = "Yazdır" : Me.PrintButton.AutoSize = True
        Me.Tel_girPanel = New System.Windows.Forms.FlowLayoutPanel() : Me.Tel_girPanel.Name = "Tel_girPanel" : Me.Tel_girPanel.Size = New System.Drawing.Size(760, 210) : Me.Tel_girPanel.FlowDirection = System.Windows.Forms.FlowDirection.TopDown : Me.Tel_girPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.YukleVerasTextBox = New System.Windows.Forms.TextBox() : Me.YukleVerasTextBox.Name = "YukleVerasTextBox" : Me.YukleVerasTextBox.Width = 110
        Me.YukleTelifaTextBox = New System.Windows.Forms.TextBox() : Me.YukleTelifaTextBox.Name = "YukleTelifaTextBox" : Me.YukleTelifaTextBox.Width = 110
        Me.TelYukleLabel = New System.Windows.Forms.TextBox() : Me.TelYukleLabel.Name = "TelYukleLabel" : Me.TelYukleLabel.Width = 110
        Me.Txttel1ifaLabel = New System.Windows.Forms.TextBox() : Me.Txttel1ifaLabel.Name = "Txttel1ifaLabel" : Me.Txttel1ifaLabel.Width = 110
        Me.Telyukle2Label = New System.Windows.Forms.TextBox() : Me.Telyukle2Label.Name = "Telyukle2Label" : Me.Telyukle2Label.Width = 110
        Me.TelYukleLabel4 = New System.Windows.Forms.TextBox() : Me.TelYukleLabel4.Name = "TelYukleLabel4" : Me.TelYukleLabel4.Width = 110
        Me.txttel12ifaLabel = New System.Windows.Forms.TextBox() : Me.txttel12ifaLabel.Name = "txttel12ifaLabel" : Me.txttel12ifaLabel.Width = 110
        Me.txttel2ifaLabel = New System.Windows.Forms.TextBox() : Me.txttel2ifaLabel.Name = "txttel2ifaLabel" : Me.txttel2ifaLabel.Width = 110
        Me.YukleIpTextBox = New System.Windows.Forms.TextBox() : Me.YukleIpTextBox.Name = "YukleIpTextBox" : Me.YukleIpTextBox.Width = 110
        Me.YuklePortTextBox = New System.Windows.Forms.TextBox() : Me.YuklePortTextBox.Name = "YuklePortTextBox" : Me.YuklePortTextBox.Width = 110
        Me.YukleBirimTextBox = New System.Windows.Forms.TextBox() : Me.YukleBirimTextBox.Name = "YukleBirimTextBox" : Me.YukleBirimTextBox.Width = 110
        Me.TxtPin1TextBox = New System.Windows.Forms.TextBox() : Me.TxtPin1TextBox.Name = "TxtPin1TextBox" : Me.TxtPin1TextBox.Width = 110
        Me.YukleMesajTextBox = New System.Windows.Forms.TextBox() : Me.YukleMesajTextBox.Name = "YukleMesajTextBox" : Me.YukleMesajTextBox.Width = 110
        Me.YukleKullaniciTextBox = New System.Windows.Forms.TextBox() : Me.YukleKullaniciTextBox.Name = "YukleKullaniciTextBox" : Me.YukleKullaniciTextBox.Width = 110
        Me.YukleSifreTextBox = New System.Windows.Forms.TextBox() : Me.YukleSifreTextBox.Name = "YukleSifreTextBox" : Me.YukleSifreTextBox.Width = 110
        Me.tel3ifaCheck = New System.Windows.Forms.CheckBox() : Me.tel3ifaCheck.Name = "tel3ifaCheck" : Me.tel3ifaCheck.Text = "Tel 3 ifa" : Me.tel3ifaCheck.AutoSize = True
        Me.tel4ifaCheck = New System.Windows.Forms.CheckBox() : Me.tel4ifaCheck.Name = "tel4ifaCheck" : Me.tel4ifaCheck.Text = "Tel 4 ifa" : Me.tel4ifaCheck.AutoSize = True
        Me.GPRSsifrecheck = New System.Windows.Forms.CheckBox() : Me.GPRSsifrecheck.Name = "GPRSsifrecheck" : Me.GPRSsifrecheck.Text = "GPRS şifre" : Me.GPRSsifrecheck.AutoSize = True
        Me.GSMSifreCheck = New System.Windows.Forms.CheckBox() : Me.GSMSifreCheck.Name = "GSMSifreCheck" : Me.GSMSifreCheck.Text = "GSM şifre" : Me.GSMSifreCheck.AutoSize = True
        Me.txtGprsSifre3 = New System.Windows.Forms.CheckBox() : Me.txtGprsSifre3.Name = "txtGprsSifre3" : Me.txtGprsSifre3.Text = "GPRS şifre iptal" : Me.txtGprsSifre3.AutoSize = True
        Me.txtGsmSifre3 = New System.Windows.Forms.CheckBox() : Me.txtGsmSifre3.Name = "txtGsmSifre3" : Me.txtGsmSifre3.Text = "GSM şifre iptal" : Me.txtGsmSifre3.AutoSize = True
        Me.gprs = New System.Windows.Forms.CheckBox() : Me.gprs.Name = "gprs" : Me.gprs.Text = "GPRS" : Me.gprs.AutoSize = True
        Me.gsm = New System.Windows.Forms.CheckBox() : Me.gsm.Name = "gsm" : Me.gsm.Text = "GSM" : Me.gsm.AutoSize = True
        Me.ButtonOk = New System.Windows.Forms.Button() : Me.ButtonOk.Name = "ButtonOk" : Me.ButtonOk.Text = "Tamam"
        Dim yukleAlanlari As System.Windows.Forms.Control() = {Me.YukleVerasTextBox, Me.YukleTelifaTextBox, Me.TelYukleLabel, Me.Txttel1ifaLabel, Me.Telyukle2Label, Me.TelYukleLabel4, Me.txttel12ifaLabel, Me.txttel2ifaLabel, Me.YukleIpTextBox, Me.YuklePortTextBox, Me.YukleBirimTextBox, Me.TxtPin1TextBox, Me.YukleMesajTextBox, Me.YukleKullaniciTextBox, Me.YukleSifreTextBox}
        Dim yukleBasliklari As String() = {"Veras", "Tel ifa", "Tel 1", "Tel 1 ifa", "Tel 2", "Tel 4", "Tel 12 ifa", "Tel 2 ifa", "IP", "Port", "Birim", "PIN", "Mesaj", "Kullanıcı", "Şifre"}
        For i As Integer = 0 To yukleAlanlari.Length - 1
            Me.Tel_girPanel.Controls.Add(New System.Windows.Forms.Label() With {.Text = yukleBasliklari(i), .AutoSize = True, .Margin = New System.Windows.Forms.Padding(3, 3, 0, 0)})
            Me.Tel_girPanel.Controls.Add(yukleAlanlari(i))
            Me.Tel_girPanel.SetFlowBreak(yukleAlanlari(i), i Mod 4 = 3 OrElse i = yukleAlanlari.Length - 1)
        Next
        Me.Tel_girPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.tel3ifaCheck, Me.tel4ifaCheck, Me.GPRSsifrecheck, Me.GSMSifreCheck, Me.txtGprsSifre3, Me.txtGsmSifre3, Me.gprs, Me.gsm, Me.ButtonOk})
        Me.AyarAkisi.Controls.AddRange(New System.Windows.Forms.Control() {Me.TelYukle, Me.VeriOkuButton, Me.ButtonYukle, Me.BtnVerAktar, Me.Sistem, Me.PrintPreview, Me.PrintButton})
        Me.AyarAkisi.SetFlowBreak(Me.PrintButton, True)
        Me.AyarAkisi.Controls.Add(Me.Tel_girPanel)
        Me.YP4_time2 = New System.Windows.Forms.Timer(Me.components) : Me.YP4_time2.Interval = 1000
        Me.MyPrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        ' what the thread-safe setters write
        Me.Mesaj = New System.Windows.Forms.Label() : Me.Mesaj.Name = "Mesaj"
        Me.TxtDosyaAdi = New System.Windows.Forms.Label() : Me.TxtDosyaAdi.Name = "TxtDosyaAdi"
        Me.PilVoltaj = New System.Windows.Forms.Label() : Me.PilVoltaj.Name = "PilVoltaj"
        Me.Blok = New System.Windows.Forms.Label() : Me.Blok.Name = "Blok"
        Me.PilDurumu = New System.Windows.Forms.ProgressBar() : Me.PilDurumu.Name = "PilDurumu"
        Me.Veribar = New System.Windows.Forms.ProgressBar() : Me.Veribar.Name = "Veribar"
        Me.HafizaDurum = New System.Windows.Forms.ProgressBar() : Me.HafizaDurum.Name = "HafizaDurum"
        Me.VeriOku = New System.Windows.Forms.Button() : Me.VeriOku.Name = "VeriOku" : Me.VeriOku.Text = "VeriOku" : Me.VeriOku.AutoSize = True
        Me.AsiriYagis = New System.Windows.Forms.Label() : Me.AsiriYagis.Name = "AsiriYagis"
        Me.SonTarih = New System.Windows.Forms.Label() : Me.SonTarih.Name = "SonTarih"
        Me.KurTar = New System.Windows.Forms.Label() : Me.KurTar.Name = "KurTar"
        Me.PLVTar = New System.Windows.Forms.Label() : Me.PLVTar.Name = "PLVTar"
        Me.VerTar1 = New System.Windows.Forms.Label() : Me.VerTar1.Name = "VerTar1"
        Me.AktarDurdur = New System.Windows.Forms.Button() : Me.AktarDurdur.Name = "AktarDurdur" : Me.AktarDurdur.Text = "AktarDurdur" : Me.AktarDurdur.AutoSize = True
        Me.HDeger = New System.Windows.Forms.Label() : Me.HDeger.Name = "HDeger"
        Me.Reset2 = New System.Windows.Forms.Button() : Me.Reset2.Name = "Reset2" : Me.Reset2.Text = "Reset2" : Me.Reset2.AutoSize = True
        Me.Label37 = New System.Windows.Forms.Label() : Me.Label37.Name = "Label37"
        Me.ResSifre = New System.Windows.Forms.TextBox() : Me.ResSifre.Name = "ResSifre"
        Me.Reset = New System.Windows.Forms.Button() : Me.Reset.Name = "Reset" : Me.Reset.Text = "Reset" : Me.Reset.AutoSize = True
        Me.Sifreyukle = New System.Windows.Forms.Button() : Me.Sifreyukle.Name = "Sifreyukle" : Me.Sifreyukle.Text = "Sifreyukle" : Me.Sifreyukle.AutoSize = True
        Me.Label28 = New System.Windows.Forms.Label() : Me.Label28.Name = "Label28"
        Me.YeniSifre = New System.Windows.Forms.TextBox() : Me.YeniSifre.Name = "YeniSifre"
        Me.ToplamMiktar = New System.Windows.Forms.Label() : Me.ToplamMiktar.Name = "ToplamMiktar"
        Me.ToplamDamla = New System.Windows.Forms.Label() : Me.ToplamDamla.Name = "ToplamDamla"
        Me.DamlaSay = New System.Windows.Forms.Label() : Me.DamlaSay.Name = "DamlaSay"
        Me.SeriNo = New System.Windows.Forms.TextBox() : Me.SeriNo.Name = "SeriNo"
        Me.Birim = New System.Windows.Forms.ComboBox() : Me.Birim.Name = "Birim"
        Me.IstIsim = New System.Windows.Forms.TextBox() : Me.IstIsim.Name = "IstIsim"
        Me.Istasyom = New System.Windows.Forms.TextBox() : Me.Istasyom.Name = "Istasyom"
        Me.Havza = New System.Windows.Forms.TextBox() : Me.Havza.Name = "Havza"
        Me.Bolge = New System.Windows.Forms.TextBox() : Me.Bolge.Name = "Bolge"
        Me.Label29 = New System.Windows.Forms.Label() : Me.Label29.Name = "Label29"
        Me.EskiSifre = New System.Windows.Forms.TextBox() : Me.EskiSifre.Name = "EskiSifre"
        Me.Sifregir = New System.Windows.Forms.Button() : Me.Sifregir.Name = "Sifregir" : Me.Sifregir.Text = "Sifregir" : Me.Sifregir.AutoSize = True
        Me.Yukle = New System.Windows.Forms.Button() : Me.Yukle.Name = "Yukle" : Me.Yukle.Text = "Yukle" : Me.Yukle.AutoSize = True
        Me.Sifrelbl = New System.Windows.Forms.Label() : Me.Sifrelbl.Name = "Sifrelbl"
        Me.Sifre = New System.Windows.Forms.TextBox() : Me.Sifre.Name = "Sifre"
        Me.BilgiYukle = New System.Windows.Forms.Button() : Me.BilgiYukle.Name = "BilgiYukle" : Me.BilgiYukle.Text = "BilgiYukle" : Me.BilgiYukle.AutoSize = True
        Me.GPRSMesaj = New System.Windows.Forms.Label() : Me.GPRSMesaj.Name = "GPRSMesaj"
        Me.DurumZaman = New System.Windows.Forms.TextBox() : Me.DurumZaman.Name = "DurumZaman"
        Me.Pcipcek2 = New System.Windows.Forms.CheckBox() : Me.Pcipcek2.Name = "Pcipcek2" : Me.Pcipcek2.Text = "Pcipcek2" : Me.Pcipcek2.AutoSize = True
        Me.PCipcek1 = New System.Windows.Forms.CheckBox() : Me.PCipcek1.Name = "PCipcek1" : Me.PCipcek1.Text = "PCipcek1" : Me.PCipcek1.AutoSize = True
        Me.PCIPno2 = New System.Windows.Forms.TextBox() : Me.PCIPno2.Name = "PCIPno2"
        Me.GSMCek = New System.Windows.Forms.CheckBox() : Me.GSMCek.Name = "GSMCek" : Me.GSMCek.Text = "GSMCek" : Me.GSMCek.AutoSize = True
        Me.GPRSCek = New System.Windows.Forms.CheckBox() : Me.GPRSCek.Name = "GPRSCek" : Me.GPRSCek.Text = "GPRSCek" : Me.GPRSCek.AutoSize = True
        Me.GPRSSifre = New System.Windows.Forms.TextBox() : Me.GPRSSifre.Name = "GPRSSifre"
        Me.KullaniciAdi = New System.Windows.Forms.TextBox() : Me.KullaniciAdi.Name = "KullaniciAdi"
        Me.PDPIsmi = New System.Windows.Forms.TextBox() : Me.PDPIsmi.Name = "PDPIsmi"
        Me.GSMIPNo = New System.Windows.Forms.TextBox() : Me.GSMIPNo.Name = "GSMIPNo"
        Me.PCPortNo = New System.Windows.Forms.TextBox() : Me.PCPortNo.Name = "PCPortNo"
        Me.Telcek4 = New System.Windows.Forms.CheckBox() : Me.Telcek4.Name = "Telcek4" : Me.Telcek4.Text = "Telcek4" : Me.Telcek4.AutoSize = True
        Me.GSMPort = New System.Windows.Forms.TextBox() : Me.GSMPort.Name = "GSMPort"
        Me.Telcek3 = New System.Windows.Forms.CheckBox() : Me.Telcek3.Name = "Telcek3" : Me.Telcek3.Text = "Telcek3" : Me.Telcek3.AutoSize = True
        Me.TelAlrmYukle = New System.Windows.Forms.Button() : Me.TelAlrmYukle.Name = "TelAlrmYukle" : Me.TelAlrmYukle.Text = "TelAlrmYukle" : Me.TelAlrmYukle.AutoSize = True
        Me.PLVPuk1 = New System.Windows.Forms.TextBox() : Me.PLVPuk1.Name = "PLVPuk1"
        Me.PLVPin1 = New System.Windows.Forms.TextBox() : Me.PLVPin1.Name = "PLVPin1"
        Me.PLVtel = New System.Windows.Forms.TextBox() : Me.PLVtel.Name = "PLVtel"
        Me.AlarmYag = New System.Windows.Forms.TextBox() : Me.AlarmYag.Name = "AlarmYag"
        Me.Tel4 = New System.Windows.Forms.TextBox() : Me.Tel4.Name = "Tel4"
        Me.Tel3 = New System.Windows.Forms.TextBox() : Me.Tel3.Name = "Tel3"
        Me.PCIPno1 = New System.Windows.Forms.TextBox() : Me.PCIPno1.Name = "PCIPno1"
        For Each c As System.Windows.Forms.Control In New System.Windows.Forms.Control() {Me.Mesaj, Me.TxtDosyaAdi, Me.PilVoltaj, Me.Blok, Me.PilDurumu, Me.Veribar, Me.HafizaDurum, Me.VeriOku, Me.AsiriYagis, Me.SonTarih, Me.KurTar, Me.PLVTar, Me.VerTar1, Me.AktarDurdur, Me.HDeger, Me.Reset2, Me.Label37, Me.ResSifre, Me.Reset, Me.Sifreyukle, Me.Label28, Me.YeniSifre, Me.ToplamMiktar, Me.ToplamDamla, Me.DamlaSay, Me.SeriNo, Me.Birim, Me.IstIsim, Me.Istasyom, Me.Havza, Me.Bolge, Me.Label29, Me.EskiSifre, Me.Sifregir, Me.Yukle, Me.Sifrelbl, Me.Sifre, Me.BilgiYukle, Me.GPRSMesaj, Me.DurumZaman, Me.Pcipcek2, Me.PCipcek1, Me.PCIPno2, Me.GSMCek, Me.GPRSCek, Me.GPRSSifre, Me.KullaniciAdi, Me.PDPIsmi, Me.GSMIPNo, Me.PCPortNo, Me.Telcek4, Me.GSMPort, Me.Telcek3, Me.TelAlrmYukle, Me.PLVPuk1, Me.PLVPin1, Me.PLVtel, Me.AlarmYag, Me.Tel4, Me.Tel3, Me.PCIPno1}
            If Not TypeOf c Is System.Windows.Forms.ButtonBase Then Me.DurumAkisi.Controls.Add(New System.Windows.Forms.Label() With {.Text = c.Name, .AutoSize = True, .Margin = New System.Windows.Forms.Padding(3, 6, 0, 0)})
            Me.DurumAkisi.Controls.Add(c)
        Next
        AddHandler Me.Button1.Click, AddressOf Button1_Click
        AddHandler Me.Button2.Click, AddressOf Button2_Click
        AddHandler Me.ButtonOk.Click, AddressOf ButtonOk_Click
        AddHandler Me.GPRSsifrecheck.CheckedChanged, AddressOf GPRSsifrecheck_CheckedChanged
        AddHandler Me.GSMSifreCheck.CheckedChanged, AddressOf GSMSifreCheck_CheckedChanged
        AddHandler Me.TelYukle.Click, AddressOf TelYukle_Click
        AddHandler Me.Sistem.Click, AddressOf Sistem_Click
        AddHandler Me.YP4_time2.Tick, AddressOf YP4_time2_Tick
        AddHandler Me.MyPrintDocument.PrintPage, AddressOf MyPrintDocument_PrintPage
        AddHandler Me.PrintPreview.Click, AddressOf PrintPreview_Click
        AddHandler Me.PrintButton.Click, AddressOf PrintButton_Click
    End Sub

End Class
