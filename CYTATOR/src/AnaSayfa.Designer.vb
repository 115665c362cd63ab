Partial Class AnaSayfa
    Inherits System.Windows.Forms.Form

    Friend WithEvents t_Statik As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents pnl_RFA As System.Windows.Forms.Panel
    Friend WithEvents lbl_RFA As System.Windows.Forms.Label
    Friend WithEvents lbl_RFAToplamDeger As System.Windows.Forms.Label
    Friend WithEvents lbl_RFAMin As System.Windows.Forms.Label
    Friend WithEvents pnl_Banka As System.Windows.Forms.Panel
    Friend WithEvents lbl_Banka As System.Windows.Forms.Label
    Friend WithEvents lbl_BankaToplamDeger As System.Windows.Forms.Label
    Friend WithEvents pnl_Hizmet As System.Windows.Forms.Panel
    Friend WithEvents lbl_Hizmet As System.Windows.Forms.Label
    Friend WithEvents lbl_HizmetToplamDeger As System.Windows.Forms.Label
    Friend WithEvents pnl_DagitimNakliye As System.Windows.Forms.Panel
    Friend WithEvents lbl_DagitimNakliye As System.Windows.Forms.Label
    Friend WithEvents lbl_DagitimNakliyeToplamDeger As System.Windows.Forms.Label
    Friend WithEvents pnl_ElektrikSu As System.Windows.Forms.Panel
    Friend WithEvents lbl_ElektrikSu As System.Windows.Forms.Label
    Friend WithEvents lbl_ElektrikSuToplamDeger As System.Windows.Forms.Label
    Friend WithEvents lbl_ElektrikSuMin As System.Windows.Forms.Label
    Friend WithEvents Pnl_kontorProgress As System.Windows.Forms.Panel
    Friend WithEvents Pb_Kantor As System.Windows.Forms.ProgressBar
    Friend WithEvents Pnl_teknoparkProgress As System.Windows.Forms.Panel
    Friend WithEvents Pb_Teknopark As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl_kantorMax As System.Windows.Forms.Label
    Friend WithEvents lbl_kantorMin As System.Windows.Forms.Label
    Friend WithEvents lbl_teknoparkMin As System.Windows.Forms.Label
    Friend WithEvents lbl_teknopark As System.Windows.Forms.Label
    Friend WithEvents pnl_DianetIslem As System.Windows.Forms.Panel
    Friend WithEvents btn_DianetIslem As System.Windows.Forms.Button
    Friend WithEvents lbl_DianetIslem As System.Windows.Forms.Label
    Friend WithEvents lbl_DianetIslemToplamDeger As System.Windows.Forms.Label
    Friend WithEvents lbl_DianetIslemMin As System.Windows.Forms.Label
    Friend WithEvents Pnl_YuzdeHesaplama As System.Windows.Forms.Panel
    Friend WithEvents Pb_YuzdeHesaplama As System.Windows.Forms.ProgressBar
    Friend WithEvents bnt_Guncelle As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents t_AraHesap As System.Windows.Forms.TextBox
    Friend WithEvents btn_TT As System.Windows.Forms.Button
    Friend WithEvents btn_YurtDisi As System.Windows.Forms.Button
    Friend WithEvents btn_KelimeBilgi As System.Windows.Forms.Button
    Friend WithEvents lbl_KotuSozluk As System.Windows.Forms.Label
    ' Controls and components of opening and closing, the port, meter reading and programming, and the boxes.
    Friend WithEvents Timer6 As System.Windows.Forms.Timer
    Friend WithEvents ALINANVERI As System.Windows.Forms.Timer
    Friend WithEvents radrcvcont As System.Windows.Forms.Timer
    Friend WithEvents radaclist As System.Windows.Forms.Timer
    Friend WithEvents Timer12 As System.Windows.Forms.Timer
    Friend WithEvents ALRM As System.Windows.Forms.Timer
    Friend WithEvents params_ALRM1_btn As System.Windows.Forms.Timer
    Friend WithEvents params_rcvparams_btn As System.Windows.Forms.Timer
    Friend WithEvents bekletimer As System.Windows.Forms.Timer
    Friend WithEvents TmrVeriAl As System.Windows.Forms.Timer
    Friend WithEvents sayacokunantimer As System.Windows.Forms.Timer
    Friend WithEvents TmrCevap As System.Windows.Forms.Timer
    Friend WithEvents TmrBekle As System.Windows.Forms.Timer
    Friend WithEvents ErrorProviderTb As System.Windows.Forms.ErrorProvider
    Friend WithEvents Table_Para As System.Windows.Forms.TabControl
    Friend WithEvents ANLIK2_btn As System.Windows.Forms.TabPage
    Friend WithEvents kdiver As System.Windows.Forms.Label
    Friend WithEvents PRTDNME As System.Windows.Forms.Label
    Friend WithEvents CB6 As System.Windows.Forms.ComboBox
    Friend WithEvents Combo2param As System.Windows.Forms.ComboBox
    Friend WithEvents Comselect As System.Windows.Forms.ComboBox
    Friend WithEvents LucBaud As System.Windows.Forms.ComboBox
    Friend WithEvents radpowerbtn As System.Windows.Forms.Button
    Friend WithEvents radsetupbtn As System.Windows.Forms.Button
    Friend WithEvents Pic_btn As System.Windows.Forms.Button
    Friend WithEvents radsutdep As System.Windows.Forms.TextBox
    Friend WithEvents radekslimit As System.Windows.Forms.TextBox
    Friend WithEvents radyuks As System.Windows.Forms.TextBox
    Friend WithEvents radpass As System.Windows.Forms.TextBox
    Friend WithEvents radbilgi As System.Windows.Forms.TextBox
    Friend WithEvents radparlutfen As System.Windows.Forms.TextBox
    Friend WithEvents txtmodelno As System.Windows.Forms.TextBox
    Friend WithEvents txtmarkaadi As System.Windows.Forms.TextBox
    Friend WithEvents txtseriid As System.Windows.Forms.TextBox
    Friend WithEvents txtaccones As System.Windows.Forms.TextBox
    Friend WithEvents txtmfgdate As System.Windows.Forms.TextBox
    Friend WithEvents radsutdep10 As System.Windows.Forms.TextBox
    Friend WithEvents radekslimit10 As System.Windows.Forms.TextBox
    Friend WithEvents radyuks10 As System.Windows.Forms.TextBox
    Friend WithEvents _BOX1param1 As System.Windows.Forms.TextBox
    Friend WithEvents _BOX1param2 As System.Windows.Forms.TextBox
    Friend WithEvents params1 As System.Windows.Forms.TextBox
    Friend WithEvents params2 As System.Windows.Forms.TextBox
    Friend WithEvents params3 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents vanapaslog As System.Windows.Forms.Label
    Friend WithEvents AnaLogoCiz1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1params As System.Windows.Forms.PictureBox
    Friend WithEvents RADARLOG As System.Windows.Forms.Panel
    Friend WithEvents KonYeri As System.Windows.Forms.DataGridView
    Friend WithEvents Combo1param As System.Windows.Forms.ComboBox
    Friend WithEvents portkurtxt As System.Windows.Forms.TextBox
    Friend WithEvents portnotxt As System.Windows.Forms.TextBox
    Friend WithEvents ManuelisimEntry As System.Windows.Forms.TextBox
    Friend WithEvents PortkurBTN As System.Windows.Forms.Button
    Friend WithEvents PortkapatBTN As System.Windows.Forms.Button
    Friend WithEvents veriokuyButton As System.Windows.Forms.Button
    Friend WithEvents verikaydetBTN As System.Windows.Forms.Button
    Friend WithEvents Temizle2btn As System.Windows.Forms.Button
    Friend WithEvents Temizle As System.Windows.Forms.Button
    Friend WithEvents Temizledal As System.Windows.Forms.Button
    Friend WithEvents Temizle_baglanti As System.Windows.Forms.Button
    Friend WithEvents tmspA As System.Windows.Forms.Label
    Friend WithEvents ALRM12 As System.Windows.Forms.Label
    Friend WithEvents D_Sever12 As System.Windows.Forms.Label
    Friend WithEvents ANALOG_ALRM As System.Windows.Forms.Panel
    Friend WithEvents DIJITAL_ALRM As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1520 As System.Windows.Forms.DataGridView
    Friend WithEvents BtnSayacOku As System.Windows.Forms.Button
    Friend WithEvents BtnSayacKontrol As System.Windows.Forms.Button
    Friend WithEvents Yazi31 As System.Windows.Forms.Label
    Friend WithEvents Yazi40 As System.Windows.Forms.Label
    Friend WithEvents lblMesaj59 As System.Windows.Forms.Label
    Friend WithEvents sndkControl As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents KKullaniciAdi As System.Windows.Forms.Label
    Friend WithEvents YKullaniciAdi As System.Windows.Forms.Label
    Friend WithEvents TXSayacNo As System.Windows.Forms.TextBox
    Friend WithEvents TXTCihaz As System.Windows.Forms.TextBox
    Friend WithEvents TXTCMod As System.Windows.Forms.TextBox
    Friend WithEvents TXTCMod1 As System.Windows.Forms.TextBox
    Friend WithEvents TXTCSeri As System.Windows.Forms.TextBox
    Friend WithEvents TXKartNo As System.Windows.Forms.TextBox
    Friend WithEvents TxtPulKatsayi As System.Windows.Forms.TextBox
    Friend WithEvents TXTAlgoMod As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox100 As System.Windows.Forms.TextBox
    Friend WithEvents TXSol As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents hescekUD1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MultiplierLbl As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents TextBox98 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox96 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Checkvana As System.Windows.Forms.CheckBox
    Friend WithEvents Validvana As System.Windows.Forms.CheckBox
    Friend WithEvents Checrole As System.Windows.Forms.CheckBox
    Friend WithEvents Validrole As System.Windows.Forms.CheckBox
    Friend WithEvents ModOto As System.Windows.Forms.RadioButton
    Friend WithEvents ModManuel As System.Windows.Forms.RadioButton
    Friend WithEvents gbKesintiYap As System.Windows.Forms.GroupBox
    Friend WithEvents TxtKesOkuPenceresi As System.Windows.Forms.TextBox
    Friend WithEvents SayacGrid As System.Windows.Forms.DataGridView
    Friend WithEvents txbSayacNumarasi As System.Windows.Forms.TextBox
    Friend WithEvents pbxOnayIsareti As System.Windows.Forms.PictureBox
    Friend WithEvents txbTcklLimit As System.Windows.Forms.TextBox
    Friend WithEvents txbAsilLimit As System.Windows.Forms.TextBox
    Friend WithEvents txbIkazLimiti As System.Windows.Forms.TextBox
    Friend WithEvents txbGonderilecekGrm As System.Windows.Forms.TextBox
    Friend WithEvents cdbxGrupIsmi As System.Windows.Forms.TextBox
    Friend WithEvents cmbxMesajTuru As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxKisiKurum As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxFaz As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxPort As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxHiz As System.Windows.Forms.ComboBox
    Friend WithEvents TbAyarlaveKaydet As System.Windows.Forms.Button
    Friend WithEvents btnYeniKayit As System.Windows.Forms.Button
    Friend WithEvents btnAyarla As System.Windows.Forms.Button
    Friend WithEvents Button57 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents btnBaglan As System.Windows.Forms.Button
    Friend WithEvents btnDurdur As System.Windows.Forms.Button
    Friend WithEvents btnSifirla As System.Windows.Forms.Button
    Friend WithEvents btnOku As System.Windows.Forms.Button
    Friend WithEvents btnKodDegistir As System.Windows.Forms.Button
    Friend WithEvents lblSaniyeKalanLimiti As System.Windows.Forms.Label
    Friend WithEvents lblToplamKayit As System.Windows.Forms.Label
    Friend WithEvents lblBaglandi As System.Windows.Forms.Label
    Friend WithEvents lblUyari As System.Windows.Forms.Label
    Friend WithEvents lblMesaj As System.Windows.Forms.Label
    Friend WithEvents pbxUyari As System.Windows.Forms.PictureBox
    Friend WithEvents pbxBaglandi As System.Windows.Forms.PictureBox
    Friend WithEvents txbMesaj As System.Windows.Forms.TextBox
    Friend WithEvents txbAd As System.Windows.Forms.TextBox
    Friend WithEvents txbSoyad As System.Windows.Forms.TextBox
    Friend WithEvents txbAdres As System.Windows.Forms.TextBox
    Friend WithEvents txbTelefon As System.Windows.Forms.TextBox
    Friend WithEvents txbMail As System.Windows.Forms.TextBox
    Friend WithEvents txbIl As System.Windows.Forms.TextBox
    Friend WithEvents txbIlce As System.Windows.Forms.TextBox
    Friend WithEvents txbNot As System.Windows.Forms.TextBox
    Friend WithEvents txbKurum As System.Windows.Forms.TextBox
    Friend WithEvents txbVergiNo As System.Windows.Forms.TextBox
    Friend WithEvents txbAboneNo As System.Windows.Forms.TextBox
    Friend WithEvents lblKod1 As System.Windows.Forms.Label
    Friend WithEvents txbKod1 As System.Windows.Forms.TextBox
    Friend WithEvents lblKod2 As System.Windows.Forms.Label
    Friend WithEvents txbKod2 As System.Windows.Forms.TextBox
    Friend WithEvents btnKodGonder As System.Windows.Forms.Button
    Friend WithEvents pnlOkuma As System.Windows.Forms.Panel
    Friend WithEvents pbrOkuma As System.Windows.Forms.ProgressBar
    Friend WithEvents Sekmeler As System.Windows.Forms.TabControl
    Friend WithEvents Kutu1 As System.Windows.Forms.TextBox
    Friend WithEvents Kutu2 As System.Windows.Forms.TextBox
    Friend WithEvents Kutu3 As System.Windows.Forms.TextBox
    Friend WithEvents Kutu4 As System.Windows.Forms.TextBox
    Friend WithEvents Kutu5 As System.Windows.Forms.TextBox
    Friend WithEvents Kutu6 As System.Windows.Forms.TextBox
    Friend WithEvents Kutu7 As System.Windows.Forms.TextBox
    Friend WithEvents Kutu8 As System.Windows.Forms.TextBox
    Friend WithEvents Kutu9 As System.Windows.Forms.TextBox
    Friend WithEvents Kutu10 As System.Windows.Forms.TextBox
    Friend WithEvents Kutu11 As System.Windows.Forms.TextBox
    Friend WithEvents Kutu12 As System.Windows.Forms.TextBox
    Friend WithEvents Kutu13 As System.Windows.Forms.TextBox
    Friend WithEvents Kutu14 As System.Windows.Forms.TextBox
    Friend WithEvents Kutu15 As System.Windows.Forms.TextBox
    Friend WithEvents Kutu16 As System.Windows.Forms.TextBox
    Friend WithEvents Kontrol1 As System.Windows.Forms.Label
    Friend WithEvents Kontrol2 As System.Windows.Forms.Label
    Friend WithEvents Kontrol3 As System.Windows.Forms.Label
    Friend WithEvents Kontrol4 As System.Windows.Forms.Label
    Friend WithEvents Kontrol5 As System.Windows.Forms.Label
    Friend WithEvents Kontrol6 As System.Windows.Forms.Label
    Friend WithEvents Kontrol7 As System.Windows.Forms.Label
    Friend WithEvents Kontrol8 As System.Windows.Forms.Label
    Friend WithEvents Kontrol9 As System.Windows.Forms.Label
    Friend WithEvents Kontrol10 As System.Windows.Forms.Label
    Friend WithEvents Kontrol11 As System.Windows.Forms.Label
    Friend WithEvents Kontrol12 As System.Windows.Forms.Label
    Friend WithEvents Kontrol13 As System.Windows.Forms.Label
    Friend WithEvents Kontrol14 As System.Windows.Forms.Label
    Friend WithEvents Kontrol15 As System.Windows.Forms.Label
    Friend WithEvents Kontrol16 As System.Windows.Forms.Label
    Friend WithEvents Kontrol17 As System.Windows.Forms.Label
    Friend WithEvents Kontrol18 As System.Windows.Forms.Label
    Friend WithEvents Kontrol19 As System.Windows.Forms.Label
    Friend WithEvents Kontrol20 As System.Windows.Forms.Label
    Friend WithEvents Kontrol21 As System.Windows.Forms.Label
    Friend WithEvents Kontrol22 As System.Windows.Forms.Label
    Friend WithEvents Kontrol23 As System.Windows.Forms.Label
    Friend WithEvents Kontrol24 As System.Windows.Forms.Label
    Friend WithEvents Kontrol25 As System.Windows.Forms.Label
    Friend WithEvents Kontrol28 As System.Windows.Forms.Label
    Friend WithEvents Kontrol29 As System.Windows.Forms.Label
    Friend WithEvents Kontrol31 As System.Windows.Forms.Label
    Friend WithEvents Kontrol32 As System.Windows.Forms.Label
    Friend WithEvents Kontrol33 As System.Windows.Forms.Label
    Friend WithEvents Kontrol34 As System.Windows.Forms.Label
    Friend WithEvents Kontrol35 As System.Windows.Forms.Label
    Friend WithEvents Kontrol36 As System.Windows.Forms.Label
    Friend WithEvents Kontrol37 As System.Windows.Forms.Label
    Friend WithEvents Kontrol38 As System.Windows.Forms.Label
    Friend WithEvents Kontrol39 As System.Windows.Forms.Label
    Friend WithEvents Kontrol40 As System.Windows.Forms.Label
    Friend WithEvents Kontrol41 As System.Windows.Forms.Label
    Friend WithEvents Kontrol42 As System.Windows.Forms.Label
    Friend WithEvents Kontrol43 As System.Windows.Forms.Label
    Friend WithEvents Kontrol44 As System.Windows.Forms.Label
    Friend WithEvents Kontrol45 As System.Windows.Forms.Label
    Friend WithEvents Kontrol46 As System.Windows.Forms.Label
    Friend WithEvents Kontrol47 As System.Windows.Forms.Label
    Friend WithEvents Kontrol48 As System.Windows.Forms.Label
    Friend WithEvents Kontrol49 As System.Windows.Forms.Label
    Friend WithEvents Kontrol50 As System.Windows.Forms.Label
    Friend WithEvents Kontrol63 As System.Windows.Forms.Label
    Friend WithEvents Kontrol64 As System.Windows.Forms.Label
    Friend WithEvents Kontrol72 As System.Windows.Forms.Label
    Friend WithEvents Kontrol76 As System.Windows.Forms.Label
    Friend WithEvents Kontrol77 As System.Windows.Forms.Label
    Friend WithEvents Kontrol78 As System.Windows.Forms.Label
    Friend WithEvents Kontrol79 As System.Windows.Forms.Label
    Friend WithEvents Kontrol80 As System.Windows.Forms.Label
    Friend WithEvents Kontrol81 As System.Windows.Forms.Label
    Friend WithEvents Kontrol89 As System.Windows.Forms.Label
    Friend WithEvents Kontrol90 As System.Windows.Forms.Label
    Friend WithEvents Kontrol91 As System.Windows.Forms.Label
    Friend WithEvents Kontrol92 As System.Windows.Forms.Label
    Friend WithEvents Kontrol95 As System.Windows.Forms.Label
    Friend WithEvents Kontrol96 As System.Windows.Forms.Label
    Friend WithEvents Kontrol97 As System.Windows.Forms.Label
    Friend WithEvents Kontrol17b As System.Windows.Forms.Label
    Friend WithEvents Kontrol19b As System.Windows.Forms.Label
    ' Month and price-list choice, the logger download and the parking terminal.
    Friend WithEvents TextBoxDeviceNo As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOwner As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPrName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHWRev As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDate As System.Windows.Forms.TextBox
    Friend WithEvents MaskedTextBoxDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TextBoxPolesayisi As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxStx As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxPort As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxTimeInterval As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonStart As System.Windows.Forms.Button
    Friend WithEvents ButtonBaslat As System.Windows.Forms.Button
    Friend WithEvents ButtonSonlandir As System.Windows.Forms.Button
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents ButtonDurak As System.Windows.Forms.Button
    Friend WithEvents ProgressBarOkuma As System.Windows.Forms.ProgressBar
    Friend WithEvents LabelSonuc As System.Windows.Forms.Label
    Friend WithEvents LabelDurum As System.Windows.Forms.Label
    Friend WithEvents iceri_btn_yazi As System.Windows.Forms.TextBox
    Friend WithEvents FiyatListesiKutu As System.Windows.Forms.TextBox
    Friend WithEvents Rs232Port As Rs232
    Friend WithEvents tinen As System.Windows.Forms.Timer
    Friend WithEvents TerminalMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents PortAcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EthernetPortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeriPortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PortSeriAlDegistir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EthernetSifreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TahsilKapatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TahsilSilToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TahsilGirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UrunListesiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UrunKapatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RiSekme As System.Windows.Forms.TabControl
    Friend WithEvents Params As System.Windows.Forms.TabPage
    Friend WithEvents TahsilListeTab As System.Windows.Forms.TabPage
    Friend WithEvents RierCikistltab As System.Windows.Forms.TabPage
    Friend WithEvents PortSecimPaneli As System.Windows.Forms.Panel
    Friend WithEvents PanelPortSecim As System.Windows.Forms.Panel
    Friend WithEvents PanelSeriPort As System.Windows.Forms.Panel
    Friend WithEvents PanelEthernetPort As System.Windows.Forms.Panel
    Friend WithEvents BtnPortAc As System.Windows.Forms.Button
    Friend WithEvents btndurumLabel1 As System.Windows.Forms.Label
    Friend WithEvents toolleftLabel As System.Windows.Forms.ProgressBar
    Friend WithEvents ParkYeri As System.Windows.Forms.TextBox
    Friend WithEvents PlakaNo As System.Windows.Forms.TextBox
    Friend WithEvents TahsilPlakaNo As System.Windows.Forms.TextBox
    Friend WithEvents Parkucretlabel As System.Windows.Forms.Label
    Friend WithEvents BtnTahsilAc As System.Windows.Forms.Button
    Friend WithEvents BtnParkEt As System.Windows.Forms.Button
    Friend WithEvents BtnongoruParkEt As System.Windows.Forms.Button
    Friend WithEvents btniptalParkEt As System.Windows.Forms.Button
    Friend WithEvents brnetTahsil As System.Windows.Forms.Button
    Friend WithEvents gosterParcabtn As System.Windows.Forms.Button
    Friend WithEvents SayfaOnizlemeBtn As System.Windows.Forms.Button
    Friend WithEvents BtnYazdir As System.Windows.Forms.Button
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents STsNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents STsPark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents STsPlakNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ekran3 As System.Windows.Forms.Panel
    Friend WithEvents KucukParkPuan As System.Windows.Forms.Panel
    Friend WithEvents DescKartTahsilToplamTable As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParkEtUpDw As System.Windows.Forms.NumericUpDown
    Friend WithEvents DescKartToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents RierimizTolstrip As System.Windows.Forms.ToolStrip
    Friend WithEvents MerkezTableTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SaatlerigirerkenTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SaatlerGirisiTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TarihlerGirisiTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PlakaCTandemTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PlakaCekiciTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DorsePlakaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DorsePlakaTandemTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PlakalarigirerkenTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DorseTipiTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FirmaAdiTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SoforAdSoyadTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NotTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AciklamaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kontrol50b As System.Windows.Forms.Label
    Friend WithEvents KontrolTL As System.Windows.Forms.Label
    Friend WithEvents Tablo As System.Windows.Forms.DataGridView
    ' YMB run, calibration, label printing and the analysis grid.
    Friend WithEvents cmdBaslat As System.Windows.Forms.Button
    Friend WithEvents cmdDurdur As System.Windows.Forms.Button
    Friend WithEvents chkOtoYMBfirin As System.Windows.Forms.CheckBox
    Friend WithEvents chkOtoYMBAgirlik As System.Windows.Forms.CheckBox
    Friend WithEvents txtOtoYMBAdet As System.Windows.Forms.TextBox
    Friend WithEvents txtOtoYMBAgirlik As System.Windows.Forms.TextBox
    Friend WithEvents txtSilmeSayisi As System.Windows.Forms.TextBox
    Friend WithEvents txtKodSiraNo As System.Windows.Forms.TextBox
    Friend WithEvents txtOtoYMBsure As System.Windows.Forms.TextBox
    Friend WithEvents txtM1SetDeger As System.Windows.Forms.TextBox
    Friend WithEvents txtM1Deger As System.Windows.Forms.TextBox
    Friend WithEvents txtM1NetKg As System.Windows.Forms.TextBox
    Friend WithEvents txtM2SetDeger As System.Windows.Forms.TextBox
    Friend WithEvents txtM2Deger As System.Windows.Forms.TextBox
    Friend WithEvents txtM2NetKg As System.Windows.Forms.TextBox
    Friend WithEvents txtM3SetDeger As System.Windows.Forms.TextBox
    Friend WithEvents txtM3Deger As System.Windows.Forms.TextBox
    Friend WithEvents txtM3NetKg As System.Windows.Forms.TextBox
    Friend WithEvents txtM4Deger As System.Windows.Forms.TextBox
    Friend WithEvents txtM5Deger As System.Windows.Forms.TextBox
    Friend WithEvents chkM1YonTers As System.Windows.Forms.CheckBox
    Friend WithEvents chkM2YonTers As System.Windows.Forms.CheckBox
    Friend WithEvents chkM3YonTers As System.Windows.Forms.CheckBox
    Friend WithEvents chkM4YonTers As System.Windows.Forms.CheckBox
    Friend WithEvents chkM5YonTers As System.Windows.Forms.CheckBox
    Friend WithEvents pbYmb As System.Windows.Forms.ProgressBar
    Friend WithEvents txtVeri As System.Windows.Forms.TextBox
    Friend WithEvents txtSonDeger1 As System.Windows.Forms.TextBox
    Friend WithEvents lblM1NetKg As System.Windows.Forms.Label
    Friend WithEvents txtM1NetKgSonuc As System.Windows.Forms.TextBox
    Friend WithEvents lblM1NetKgBirim As System.Windows.Forms.Label
    Friend WithEvents tmrZamanAsimi As System.Windows.Forms.Timer
    Friend WithEvents tmrMot As System.Windows.Forms.Timer
    Friend WithEvents tmrKontrol As System.Windows.Forms.Timer
    Friend WithEvents tmrSonuc As System.Windows.Forms.Timer
    Friend WithEvents Tabs As System.Windows.Forms.TabControl
    Friend WithEvents TpAyar As System.Windows.Forms.TabPage
    Friend WithEvents GrpAna As System.Windows.Forms.GroupBox
    Friend WithEvents TxtMMaksLimit As System.Windows.Forms.TextBox
    Friend WithEvents L_SiraNo As System.Windows.Forms.Label
    Friend WithEvents BtnCalibrasyonTest As System.Windows.Forms.Button
    Friend WithEvents BtnEtiketBaskiSonlandir As System.Windows.Forms.Button
    Friend WithEvents PgsAnaliz1 As System.Windows.Forms.DataGridView
    Friend WithEvents BtnRefreshData As System.Windows.Forms.Button
    Friend WithEvents BtnPrintPreview As System.Windows.Forms.Button
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents Tmr_CalibrasyonTestGoster As System.Windows.Forms.Timer
    Friend WithEvents Tmr_AnalizBitis As System.Windows.Forms.Timer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.ALINANVERI = New System.Windows.Forms.Timer(Me.components)
        Me.radrcvcont = New System.Windows.Forms.Timer(Me.components)
        Me.radaclist = New System.Windows.Forms.Timer(Me.components)
        Me.Timer12 = New System.Windows.Forms.Timer(Me.components)
        Me.ALRM = New System.Windows.Forms.Timer(Me.components)
        Me.params_ALRM1_btn = New System.Windows.Forms.Timer(Me.components)
        Me.params_rcvparams_btn = New System.Windows.Forms.Timer(Me.components)
        Me.bekletimer = New System.Windows.Forms.Timer(Me.components)
        Me.TmrVeriAl = New System.Windows.Forms.Timer(Me.components)
        Me.sayacokunantimer = New System.Windows.Forms.Timer(Me.components)
        Me.TmrCevap = New System.Windows.Forms.Timer(Me.components)
        Me.TmrBekle = New System.Windows.Forms.Timer(Me.components)
        Me.ErrorProviderTb = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Table_Para = New System.Windows.Forms.TabControl()
        Me.ANLIK2_btn = New System.Windows.Forms.TabPage()
        Dim sayfaRadar As New System.Windows.Forms.TabPage()
        Dim sayfaSayac As New System.Windows.Forms.TabPage()
        Dim sayfaProgram As New System.Windows.Forms.TabPage()
        Dim sayfaKutular As New System.Windows.Forms.TabPage()
        Dim sekmeKutu As New System.Windows.Forms.TabPage()
        Dim sekmeTablo As New System.Windows.Forms.TabPage()
        Dim akis_sayfaRadar As New System.Windows.Forms.FlowLayoutPanel()
        Dim akis_ANLIK2_btn As New System.Windows.Forms.FlowLayoutPanel()
        Dim akis_sayfaSayac As New System.Windows.Forms.FlowLayoutPanel()
        Dim akis_sayfaProgram As New System.Windows.Forms.FlowLayoutPanel()
        Dim akis_sekmeKutu As New System.Windows.Forms.FlowLayoutPanel()
        Dim cift As System.Windows.Forms.FlowLayoutPanel
        Me.kdiver = New System.Windows.Forms.Label()
        Me.PRTDNME = New System.Windows.Forms.Label()
        Me.CB6 = New System.Windows.Forms.ComboBox()
        Me.Combo2param = New System.Windows.Forms.ComboBox()
        Me.Comselect = New System.Windows.Forms.ComboBox()
        Me.LucBaud = New System.Windows.Forms.ComboBox()
        Me.radpowerbtn = New System.Windows.Forms.Button()
        Me.radsetupbtn = New System.Windows.Forms.Button()
        Me.Pic_btn = New System.Windows.Forms.Button()
        Me.radsutdep = New System.Windows.Forms.TextBox()
        Me.radekslimit = New System.Windows.Forms.TextBox()
        Me.radyuks = New System.Windows.Forms.TextBox()
        Me.radpass = New System.Windows.Forms.TextBox()
        Me.radbilgi = New System.Windows.Forms.TextBox()
        Me.radparlutfen = New System.Windows.Forms.TextBox()
        Me.txtmodelno = New System.Windows.Forms.TextBox()
        Me.txtmarkaadi = New System.Windows.Forms.TextBox()
        Me.txtseriid = New System.Windows.Forms.TextBox()
        Me.txtaccones = New System.Windows.Forms.TextBox()
        Me.txtmfgdate = New System.Windows.Forms.TextBox()
        Me.radsutdep10 = New System.Windows.Forms.TextBox()
        Me.radekslimit10 = New System.Windows.Forms.TextBox()
        Me.radyuks10 = New System.Windows.Forms.TextBox()
        Me._BOX1param1 = New System.Windows.Forms.TextBox()
        Me._BOX1param2 = New System.Windows.Forms.TextBox()
        Me.params1 = New System.Windows.Forms.TextBox()
        Me.params2 = New System.Windows.Forms.TextBox()
        Me.params3 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.vanapaslog = New System.Windows.Forms.Label()
        Me.AnaLogoCiz1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1params = New System.Windows.Forms.PictureBox()
        Me.RADARLOG = New System.Windows.Forms.Panel()
        Me.KonYeri = New System.Windows.Forms.DataGridView()
        Me.ZamanAralik = New System.Windows.Forms.ComboBox()
        Me.Combo1param = New System.Windows.Forms.ComboBox()
        Me.portkurtxt = New System.Windows.Forms.TextBox()
        Me.portnotxt = New System.Windows.Forms.TextBox()
        Me.ManuelisimEntry = New System.Windows.Forms.TextBox()
        Me.PortkurBTN = New System.Windows.Forms.Button()
        Me.PortkapatBTN = New System.Windows.Forms.Button()
        Me.veriokuyButton = New System.Windows.Forms.Button()
        Me.verikaydetBTN = New System.Windows.Forms.Button()
        Me.Temizle2btn = New System.Windows.Forms.Button()
        Me.Temizle = New System.Windows.Forms.Button()
        Me.Temizledal = New System.Windows.Forms.Button()
        Me.Temizle_baglanti = New System.Windows.Forms.Button()
        Me.tmspA = New System.Windows.Forms.Label()
        Me.ALRM12 = New System.Windows.Forms.Label()
        Me.D_Sever12 = New System.Windows.Forms.Label()
        Me.ANALOG_ALRM = New System.Windows.Forms.Panel()
        Me.DIJITAL_ALRM = New System.Windows.Forms.Panel()
        Me.DataGridView1520 = New System.Windows.Forms.DataGridView()
        Me.BtnSayacOku = New System.Windows.Forms.Button()
        Me.BtnSayacKontrol = New System.Windows.Forms.Button()
        Me.Yazi31 = New System.Windows.Forms.Label()
        Me.Yazi40 = New System.Windows.Forms.Label()
        Me.lblMesaj59 = New System.Windows.Forms.Label()
        Me.sndkControl = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.KKullaniciAdi = New System.Windows.Forms.Label()
        Me.YKullaniciAdi = New System.Windows.Forms.Label()
        Me.TXSayacNo = New System.Windows.Forms.TextBox()
        Me.TXTCihaz = New System.Windows.Forms.TextBox()
        Me.TXTCMod = New System.Windows.Forms.TextBox()
        Me.TXTCMod1 = New System.Windows.Forms.TextBox()
        Me.TXTCSeri = New System.Windows.Forms.TextBox()
        Me.TXKartNo = New System.Windows.Forms.TextBox()
        Me.TxtPulKatsayi = New System.Windows.Forms.TextBox()
        Me.TXTAlgoMod = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox100 = New System.Windows.Forms.TextBox()
        Me.TXSol = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.hescekUD1 = New System.Windows.Forms.NumericUpDown()
        Me.MultiplierLbl = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.TextBox98 = New System.Windows.Forms.TextBox()
        Me.TextBox96 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Checkvana = New System.Windows.Forms.CheckBox()
        Me.Validvana = New System.Windows.Forms.CheckBox()
        Me.Checrole = New System.Windows.Forms.CheckBox()
        Me.Validrole = New System.Windows.Forms.CheckBox()
        Me.ModOto = New System.Windows.Forms.RadioButton()
        Me.ModManuel = New System.Windows.Forms.RadioButton()
        Me.gbKesintiYap = New System.Windows.Forms.GroupBox()
        Me.TxtKesOkuPenceresi = New System.Windows.Forms.TextBox()
        Me.SayacGrid = New System.Windows.Forms.DataGridView()
        Me.txbSayacNumarasi = New System.Windows.Forms.TextBox()
        Me.pbxOnayIsareti = New System.Windows.Forms.PictureBox()
        Me.txbTcklLimit = New System.Windows.Forms.TextBox()
        Me.txbAsilLimit = New System.Windows.Forms.TextBox()
        Me.txbIkazLimiti = New System.Windows.Forms.TextBox()
        Me.txbGonderilecekGrm = New System.Windows.Forms.TextBox()
        Me.cdbxGrupIsmi = New System.Windows.Forms.TextBox()
        Me.cmbxMesajTuru = New System.Windows.Forms.ComboBox()
        Me.cmbxKisiKurum = New System.Windows.Forms.ComboBox()
        Me.cmbxFaz = New System.Windows.Forms.ComboBox()
        Me.cmbxPort = New System.Windows.Forms.ComboBox()
        Me.cmbxHiz = New System.Windows.Forms.ComboBox()
        Me.TbAyarlaveKaydet = New System.Windows.Forms.Button()
        Me.btnYeniKayit = New System.Windows.Forms.Button()
        Me.btnAyarla = New System.Windows.Forms.Button()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.btnBaglan = New System.Windows.Forms.Button()
        Me.btnDurdur = New System.Windows.Forms.Button()
        Me.btnSifirla = New System.Windows.Forms.Button()
        Me.btnOku = New System.Windows.Forms.Button()
        Me.btnKodDegistir = New System.Windows.Forms.Button()
        Me.lblSaniyeKalanLimiti = New System.Windows.Forms.Label()
        Me.lblToplamKayit = New System.Windows.Forms.Label()
        Me.lblBaglandi = New System.Windows.Forms.Label()
        Me.lblUyari = New System.Windows.Forms.Label()
        Me.lblMesaj = New System.Windows.Forms.Label()
        Me.pbxUyari = New System.Windows.Forms.PictureBox()
        Me.pbxBaglandi = New System.Windows.Forms.PictureBox()
        Me.txbMesaj = New System.Windows.Forms.TextBox()
        Me.txbAd = New System.Windows.Forms.TextBox()
        Me.txbSoyad = New System.Windows.Forms.TextBox()
        Me.txbAdres = New System.Windows.Forms.TextBox()
        Me.txbTelefon = New System.Windows.Forms.TextBox()
        Me.txbMail = New System.Windows.Forms.TextBox()
        Me.txbIl = New System.Windows.Forms.TextBox()
        Me.txbIlce = New System.Windows.Forms.TextBox()
        Me.txbNot = New System.Windows.Forms.TextBox()
        Me.txbKurum = New System.Windows.Forms.TextBox()
        Me.txbVergiNo = New System.Windows.Forms.TextBox()
        Me.txbAboneNo = New System.Windows.Forms.TextBox()
        Me.lblKod1 = New System.Windows.Forms.Label()
        Me.txbKod1 = New System.Windows.Forms.TextBox()
        Me.lblKod2 = New System.Windows.Forms.Label()
        Me.txbKod2 = New System.Windows.Forms.TextBox()
        Me.btnKodGonder = New System.Windows.Forms.Button()
        Me.pnlOkuma = New System.Windows.Forms.Panel()
        Me.pbrOkuma = New System.Windows.Forms.ProgressBar()
        Me.Sekmeler = New System.Windows.Forms.TabControl()
        Me.Kutu1 = New System.Windows.Forms.TextBox()
        Me.Kutu2 = New System.Windows.Forms.TextBox()
        Me.Kutu3 = New System.Windows.Forms.TextBox()
        Me.Kutu4 = New System.Windows.Forms.TextBox()
        Me.Kutu5 = New System.Windows.Forms.TextBox()
        Me.Kutu6 = New System.Windows.Forms.TextBox()
        Me.Kutu7 = New System.Windows.Forms.TextBox()
        Me.Kutu8 = New System.Windows.Forms.TextBox()
        Me.Kutu9 = New System.Windows.Forms.TextBox()
        Me.Kutu10 = New System.Windows.Forms.TextBox()
        Me.Kutu11 = New System.Windows.Forms.TextBox()
        Me.Kutu12 = New System.Windows.Forms.TextBox()
        Me.Kutu13 = New System.Windows.Forms.TextBox()
        Me.Kutu14 = New System.Windows.Forms.TextBox()
        Me.Kutu15 = New System.Windows.Forms.TextBox()
        Me.Kutu16 = New System.Windows.Forms.TextBox()
        Me.Kontrol1 = New System.Windows.Forms.Label()
        Me.Kontrol2 = New System.Windows.Forms.Label()
        Me.Kontrol3 = New System.Windows.Forms.Label()
        Me.Kontrol4 = New System.Windows.Forms.Label()
        Me.Kontrol5 = New System.Windows.Forms.Label()
        Me.Kontrol6 = New System.Windows.Forms.Label()
        Me.Kontrol7 = New System.Windows.Forms.Label()
        Me.Kontrol8 = New System.Windows.Forms.Label()
        Me.Kontrol9 = New System.Windows.Forms.Label()
        Me.Kontrol10 = New System.Windows.Forms.Label()
        Me.Kontrol11 = New System.Windows.Forms.Label()
        Me.Kontrol12 = New System.Windows.Forms.Label()
        Me.Kontrol13 = New System.Windows.Forms.Label()
        Me.Kontrol14 = New System.Windows.Forms.Label()
        Me.Kontrol15 = New System.Windows.Forms.Label()
        Me.Kontrol16 = New System.Windows.Forms.Label()
        Me.Kontrol17 = New System.Windows.Forms.Label()
        Me.Kontrol18 = New System.Windows.Forms.Label()
        Me.Kontrol19 = New System.Windows.Forms.Label()
        Me.Kontrol20 = New System.Windows.Forms.Label()
        Me.Kontrol21 = New System.Windows.Forms.Label()
        Me.Kontrol22 = New System.Windows.Forms.Label()
        Me.Kontrol23 = New System.Windows.Forms.Label()
        Me.Kontrol24 = New System.Windows.Forms.Label()
        Me.Kontrol25 = New System.Windows.Forms.Label()
        Me.Kontrol28 = New System.Windows.Forms.Label()
        Me.Kontrol29 = New System.Windows.Forms.Label()
        Me.Kontrol31 = New System.Windows.Forms.Label()
        Me.Kontrol32 = New System.Windows.Forms.Label()
        Me.Kontrol33 = New System.Windows.Forms.Label()
        Me.Kontrol34 = New System.Windows.Forms.Label()
        Me.Kontrol35 = New System.Windows.Forms.Label()
        Me.Kontrol36 = New System.Windows.Forms.Label()
        Me.Kontrol37 = New System.Windows.Forms.Label()
        Me.Kontrol38 = New System.Windows.Forms.Label()
        Me.Kontrol39 = New System.Windows.Forms.Label()
        Me.Kontrol40 = New System.Windows.Forms.Label()
        Me.Kontrol41 = New System.Windows.Forms.Label()
        Me.Kontrol42 = New System.Windows.Forms.Label()
        Me.Kontrol43 = New System.Windows.Forms.Label()
        Me.Kontrol44 = New System.Windows.Forms.Label()
        Me.Kontrol45 = New System.Windows.Forms.Label()
        Me.Kontrol46 = New System.Windows.Forms.Label()
        Me.Kontrol47 = New System.Windows.Forms.Label()
        Me.Kontrol48 = New System.Windows.Forms.Label()
        Me.Kontrol49 = New System.Windows.Forms.Label()
        Me.Kontrol50 = New System.Windows.Forms.Label()
        Me.Kontrol63 = New System.Windows.Forms.Label()
        Me.Kontrol64 = New System.Windows.Forms.Label()
        Me.Kontrol72 = New System.Windows.Forms.Label()
        Me.Kontrol76 = New System.Windows.Forms.Label()
        Me.Kontrol77 = New System.Windows.Forms.Label()
        Me.Kontrol78 = New System.Windows.Forms.Label()
        Me.Kontrol79 = New System.Windows.Forms.Label()
        Me.Kontrol80 = New System.Windows.Forms.Label()
        Me.Kontrol81 = New System.Windows.Forms.Label()
        Me.Kontrol89 = New System.Windows.Forms.Label()
        Me.Kontrol90 = New System.Windows.Forms.Label()
        Me.Kontrol91 = New System.Windows.Forms.Label()
        Me.Kontrol92 = New System.Windows.Forms.Label()
        Me.Kontrol95 = New System.Windows.Forms.Label()
        Me.Kontrol96 = New System.Windows.Forms.Label()
        Me.Kontrol97 = New System.Windows.Forms.Label()
        Me.Kontrol17b = New System.Windows.Forms.Label()
        Me.Kontrol19b = New System.Windows.Forms.Label()
        Me.Kontrol50b = New System.Windows.Forms.Label()
        Me.KontrolTL = New System.Windows.Forms.Label()
        Me.Tablo = New System.Windows.Forms.DataGridView()
        Me.SuspendLayout()
        Me.TmrVeriAl.Interval = 1000
        Me.Table_Para.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Table_Para.Name = "Table_Para"
        sayfaRadar.Name = "sayfaRadar"
        sayfaRadar.Text = "Radar"
        Me.Table_Para.TabPages.Add(sayfaRadar)
        Me.ANLIK2_btn.Name = "ANLIK2_btn"
        Me.ANLIK2_btn.Text = "DataLogger"
        Me.Table_Para.TabPages.Add(Me.ANLIK2_btn)
        sayfaSayac.Name = "sayfaSayac"
        sayfaSayac.Text = "Sayaç Okuma"
        Me.Table_Para.TabPages.Add(sayfaSayac)
        sayfaProgram.Name = "sayfaProgram"
        sayfaProgram.Text = "Sayaç Programlama"
        Me.Table_Para.TabPages.Add(sayfaProgram)
        sayfaKutular.Name = "sayfaKutular"
        sayfaKutular.Text = "Kutular"
        Me.Table_Para.TabPages.Add(sayfaKutular)
        akis_sayfaRadar.Dock = System.Windows.Forms.DockStyle.Fill
        akis_sayfaRadar.AutoScroll = True
        sayfaRadar.Controls.Add(akis_sayfaRadar)
        akis_ANLIK2_btn.Dock = System.Windows.Forms.DockStyle.Fill
        akis_ANLIK2_btn.AutoScroll = True
        Me.ANLIK2_btn.Controls.Add(akis_ANLIK2_btn)
        akis_sayfaSayac.Dock = System.Windows.Forms.DockStyle.Fill
        akis_sayfaSayac.AutoScroll = True
        sayfaSayac.Controls.Add(akis_sayfaSayac)
        akis_sayfaProgram.Dock = System.Windows.Forms.DockStyle.Fill
        akis_sayfaProgram.AutoScroll = True
        sayfaProgram.Controls.Add(akis_sayfaProgram)
        akis_sekmeKutu.Dock = System.Windows.Forms.DockStyle.Fill
        akis_sekmeKutu.AutoScroll = True
        sekmeKutu.Controls.Add(akis_sekmeKutu)
        sekmeKutu.Name = "sekmeKutu"
        sekmeTablo.Name = "sekmeTablo"
        Me.Sekmeler.TabPages.Add(sekmeKutu)
        Me.Sekmeler.TabPages.Add(sekmeTablo)
        Me.Sekmeler.Dock = System.Windows.Forms.DockStyle.Fill
        sayfaKutular.Controls.Add(Me.Sekmeler)
        Me.kdiver.Name = "kdiver"
        Me.kdiver.AutoSize = True
        akis_sayfaRadar.Controls.Add(Me.kdiver)
        Me.PRTDNME.Name = "PRTDNME"
        Me.PRTDNME.AutoSize = True
        akis_sayfaRadar.Controls.Add(Me.PRTDNME)
        Me.CB6.Name = "CB6"
        Me.CB6.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "CB6", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.CB6)
        akis_sayfaRadar.Controls.Add(cift)
        Me.Combo2param.Name = "Combo2param"
        Me.Combo2param.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "Combo2param", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.Combo2param)
        akis_sayfaRadar.Controls.Add(cift)
        Me.Comselect.Name = "Comselect"
        Me.Comselect.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "Comselect", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.Comselect)
        akis_sayfaRadar.Controls.Add(cift)
        Me.LucBaud.Name = "LucBaud"
        Me.LucBaud.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "LucBaud", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.LucBaud)
        akis_sayfaRadar.Controls.Add(cift)
        Me.radpowerbtn.Name = "radpowerbtn"
        Me.radpowerbtn.Text = "radpowerbtn"
        Me.radpowerbtn.AutoSize = True
        akis_sayfaRadar.Controls.Add(Me.radpowerbtn)
        Me.radsetupbtn.Name = "radsetupbtn"
        Me.radsetupbtn.Text = "radsetupbtn"
        Me.radsetupbtn.AutoSize = True
        akis_sayfaRadar.Controls.Add(Me.radsetupbtn)
        Me.Pic_btn.Name = "Pic_btn"
        Me.Pic_btn.Text = "Pic_btn"
        Me.Pic_btn.AutoSize = True
        akis_sayfaRadar.Controls.Add(Me.Pic_btn)
        Me.radsutdep.Name = "radsutdep"
        Me.radsutdep.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "radsutdep", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.radsutdep)
        akis_sayfaRadar.Controls.Add(cift)
        Me.radekslimit.Name = "radekslimit"
        Me.radekslimit.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "radekslimit", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.radekslimit)
        akis_sayfaRadar.Controls.Add(cift)
        Me.radyuks.Name = "radyuks"
        Me.radyuks.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "radyuks", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.radyuks)
        akis_sayfaRadar.Controls.Add(cift)
        Me.radpass.Name = "radpass"
        Me.radpass.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "radpass", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.radpass)
        akis_sayfaRadar.Controls.Add(cift)
        Me.radbilgi.Name = "radbilgi"
        Me.radbilgi.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "radbilgi", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.radbilgi)
        akis_sayfaRadar.Controls.Add(cift)
        Me.radparlutfen.Name = "radparlutfen"
        Me.radparlutfen.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "radparlutfen", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.radparlutfen)
        akis_sayfaRadar.Controls.Add(cift)
        Me.txtmodelno.Name = "txtmodelno"
        Me.txtmodelno.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txtmodelno", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txtmodelno)
        akis_sayfaRadar.Controls.Add(cift)
        Me.txtmarkaadi.Name = "txtmarkaadi"
        Me.txtmarkaadi.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txtmarkaadi", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txtmarkaadi)
        akis_sayfaRadar.Controls.Add(cift)
        Me.txtseriid.Name = "txtseriid"
        Me.txtseriid.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txtseriid", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txtseriid)
        akis_sayfaRadar.Controls.Add(cift)
        Me.txtaccones.Name = "txtaccones"
        Me.txtaccones.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txtaccones", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txtaccones)
        akis_sayfaRadar.Controls.Add(cift)
        Me.txtmfgdate.Name = "txtmfgdate"
        Me.txtmfgdate.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txtmfgdate", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txtmfgdate)
        akis_sayfaRadar.Controls.Add(cift)
        Me.radsutdep10.Name = "radsutdep10"
        Me.radsutdep10.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "radsutdep10", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.radsutdep10)
        akis_sayfaRadar.Controls.Add(cift)
        Me.radekslimit10.Name = "radekslimit10"
        Me.radekslimit10.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "radekslimit10", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.radekslimit10)
        akis_sayfaRadar.Controls.Add(cift)
        Me.radyuks10.Name = "radyuks10"
        Me.radyuks10.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "radyuks10", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.radyuks10)
        akis_sayfaRadar.Controls.Add(cift)
        Me._BOX1param1.Name = "_BOX1param1"
        Me._BOX1param1.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "_BOX1param1", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me._BOX1param1)
        akis_sayfaRadar.Controls.Add(cift)
        Me._BOX1param2.Name = "_BOX1param2"
        Me._BOX1param2.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "_BOX1param2", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me._BOX1param2)
        akis_sayfaRadar.Controls.Add(cift)
        Me.params1.Name = "params1"
        Me.params1.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "params1", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.params1)
        akis_sayfaRadar.Controls.Add(cift)
        Me.params2.Name = "params2"
        Me.params2.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "params2", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.params2)
        akis_sayfaRadar.Controls.Add(cift)
        Me.params3.Name = "params3"
        Me.params3.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "params3", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.params3)
        akis_sayfaRadar.Controls.Add(cift)
        Me.Label55.Name = "Label55"
        Me.Label55.Text = "Label55"
        Me.Label55.AutoSize = True
        akis_sayfaRadar.Controls.Add(Me.Label55)
        Me.Label56.Name = "Label56"
        Me.Label56.Text = "Label56"
        Me.Label56.AutoSize = True
        akis_sayfaRadar.Controls.Add(Me.Label56)
        Me.Label57.Name = "Label57"
        Me.Label57.Text = "Label57"
        Me.Label57.AutoSize = True
        akis_sayfaRadar.Controls.Add(Me.Label57)
        Me.Label98.Name = "Label98"
        Me.Label98.Text = "Label98"
        Me.Label98.AutoSize = True
        akis_sayfaRadar.Controls.Add(Me.Label98)
        Me.Label83.Name = "Label83"
        Me.Label83.Text = "Label83"
        Me.Label83.AutoSize = True
        akis_sayfaRadar.Controls.Add(Me.Label83)
        Me.Label89.Name = "Label89"
        Me.Label89.Text = "Label89"
        Me.Label89.AutoSize = True
        akis_sayfaRadar.Controls.Add(Me.Label89)
        Me.vanapaslog.Name = "vanapaslog"
        Me.vanapaslog.Text = "vanapaslog"
        Me.vanapaslog.AutoSize = True
        akis_sayfaRadar.Controls.Add(Me.vanapaslog)
        Me.AnaLogoCiz1.Name = "AnaLogoCiz1"
        Me.AnaLogoCiz1.Size = New System.Drawing.Size(32, 32)
        akis_sayfaRadar.Controls.Add(Me.AnaLogoCiz1)
        Me.PictureBox1params.Name = "PictureBox1params"
        Me.PictureBox1params.Size = New System.Drawing.Size(32, 32)
        akis_sayfaRadar.Controls.Add(Me.PictureBox1params)
        Me.RADARLOG.Name = "RADARLOG"
        Me.RADARLOG.Size = New System.Drawing.Size(120, 40)
        akis_sayfaRadar.Controls.Add(Me.RADARLOG)
        Me.KonYeri.Name = "KonYeri"
        Me.KonYeri.Size = New System.Drawing.Size(900, 200)
        akis_sayfaRadar.Controls.Add(Me.KonYeri)
        akis_sayfaRadar.SetFlowBreak(Me.KonYeri, True)
        Me.ZamanAralik.Name = "ZamanAralik"
        Me.ZamanAralik.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "ZamanAralik", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.ZamanAralik)
        akis_sayfaRadar.Controls.Add(cift)
        Me.Combo1param.Name = "Combo1param"
        Me.Combo1param.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "Combo1param", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.Combo1param)
        akis_ANLIK2_btn.Controls.Add(cift)
        Me.portkurtxt.Name = "portkurtxt"
        Me.portkurtxt.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "portkurtxt", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.portkurtxt)
        akis_ANLIK2_btn.Controls.Add(cift)
        Me.portnotxt.Name = "portnotxt"
        Me.portnotxt.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "portnotxt", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.portnotxt)
        akis_ANLIK2_btn.Controls.Add(cift)
        Me.ManuelisimEntry.Name = "ManuelisimEntry"
        Me.ManuelisimEntry.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "ManuelisimEntry", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.ManuelisimEntry)
        akis_ANLIK2_btn.Controls.Add(cift)
        Me.PortkurBTN.Name = "PortkurBTN"
        Me.PortkurBTN.Text = "PortkurBTN"
        Me.PortkurBTN.AutoSize = True
        akis_ANLIK2_btn.Controls.Add(Me.PortkurBTN)
        Me.PortkapatBTN.Name = "PortkapatBTN"
        Me.PortkapatBTN.Text = "PortkapatBTN"
        Me.PortkapatBTN.AutoSize = True
        akis_ANLIK2_btn.Controls.Add(Me.PortkapatBTN)
        Me.veriokuyButton.Name = "veriokuyButton"
        Me.veriokuyButton.Text = "veriokuyButton"
        Me.veriokuyButton.AutoSize = True
        akis_ANLIK2_btn.Controls.Add(Me.veriokuyButton)
        Me.verikaydetBTN.Name = "verikaydetBTN"
        Me.verikaydetBTN.Text = "verikaydetBTN"
        Me.verikaydetBTN.AutoSize = True
        akis_ANLIK2_btn.Controls.Add(Me.verikaydetBTN)
        Me.Temizle2btn.Name = "Temizle2btn"
        Me.Temizle2btn.Text = "Temizle2btn"
        Me.Temizle2btn.AutoSize = True
        akis_ANLIK2_btn.Controls.Add(Me.Temizle2btn)
        Me.Temizle.Name = "Temizle"
        Me.Temizle.Text = "Temizle"
        Me.Temizle.AutoSize = True
        akis_ANLIK2_btn.Controls.Add(Me.Temizle)
        Me.Temizledal.Name = "Temizledal"
        Me.Temizledal.Text = "Temizledal"
        Me.Temizledal.AutoSize = True
        akis_ANLIK2_btn.Controls.Add(Me.Temizledal)
        Me.Temizle_baglanti.Name = "Temizle_baglanti"
        Me.Temizle_baglanti.Text = "Temizle_baglanti"
        Me.Temizle_baglanti.AutoSize = True
        akis_ANLIK2_btn.Controls.Add(Me.Temizle_baglanti)
        Me.tmspA.Name = "tmspA"
        Me.tmspA.AutoSize = True
        akis_ANLIK2_btn.Controls.Add(Me.tmspA)
        Me.ALRM12.Name = "ALRM12"
        Me.ALRM12.Text = "ALRM12"
        Me.ALRM12.AutoSize = True
        akis_ANLIK2_btn.Controls.Add(Me.ALRM12)
        Me.D_Sever12.Name = "D_Sever12"
        Me.D_Sever12.Text = "D_Sever12"
        Me.D_Sever12.AutoSize = True
        akis_ANLIK2_btn.Controls.Add(Me.D_Sever12)
        Me.ANALOG_ALRM.Name = "ANALOG_ALRM"
        Me.ANALOG_ALRM.Size = New System.Drawing.Size(120, 40)
        akis_ANLIK2_btn.Controls.Add(Me.ANALOG_ALRM)
        Me.DIJITAL_ALRM.Name = "DIJITAL_ALRM"
        Me.DIJITAL_ALRM.Size = New System.Drawing.Size(120, 40)
        akis_ANLIK2_btn.Controls.Add(Me.DIJITAL_ALRM)
        Me.DataGridView1520.Name = "DataGridView1520"
        Me.DataGridView1520.Size = New System.Drawing.Size(900, 200)
        Me.DataGridView1520.Columns.Add("Kolon1", "Kolon1")
        Me.DataGridView1520.Columns.Add("Kolon2", "Kolon2")
        Me.DataGridView1520.Columns.Add("Kolon3", "Kolon3")
        Me.DataGridView1520.Columns.Add("Kolon4", "Kolon4")
        Me.DataGridView1520.Columns.Add("Kolon5", "Kolon5")
        Me.DataGridView1520.Columns.Add("Kolon6", "Kolon6")
        Me.DataGridView1520.Columns.Add("Kolon7", "Kolon7")
        Me.DataGridView1520.Columns.Add("Kolon8", "Kolon8")
        Me.DataGridView1520.Columns.Add("Kolon9", "Kolon9")
        Me.DataGridView1520.Columns.Add("Kolon10", "Kolon10")
        akis_ANLIK2_btn.Controls.Add(Me.DataGridView1520)
        akis_ANLIK2_btn.SetFlowBreak(Me.DataGridView1520, True)
        Me.BtnSayacOku.Name = "BtnSayacOku"
        Me.BtnSayacOku.Text = "BtnSayacOku"
        Me.BtnSayacOku.AutoSize = True
        akis_sayfaSayac.Controls.Add(Me.BtnSayacOku)
        Me.BtnSayacKontrol.Name = "BtnSayacKontrol"
        Me.BtnSayacKontrol.Text = "BtnSayacKontrol"
        Me.BtnSayacKontrol.AutoSize = True
        akis_sayfaSayac.Controls.Add(Me.BtnSayacKontrol)
        Me.Yazi31.Name = "Yazi31"
        Me.Yazi31.AutoSize = True
        akis_sayfaSayac.Controls.Add(Me.Yazi31)
        Me.Yazi40.Name = "Yazi40"
        Me.Yazi40.AutoSize = True
        akis_sayfaSayac.Controls.Add(Me.Yazi40)
        Me.lblMesaj59.Name = "lblMesaj59"
        Me.lblMesaj59.Text = "lblMesaj59"
        Me.lblMesaj59.AutoSize = True
        Me.lblMesaj59.Visible = False
        akis_sayfaSayac.Controls.Add(Me.lblMesaj59)
        Me.sndkControl.Name = "sndkControl"
        Me.sndkControl.Text = "sndkControl"
        Me.sndkControl.AutoSize = True
        Me.sndkControl.Visible = False
        akis_sayfaSayac.Controls.Add(Me.sndkControl)
        Me.Label69.Name = "Label69"
        Me.Label69.Text = "Label69"
        Me.Label69.AutoSize = True
        Me.Label69.Visible = False
        akis_sayfaSayac.Controls.Add(Me.Label69)
        Me.KKullaniciAdi.Name = "KKullaniciAdi"
        Me.KKullaniciAdi.AutoSize = True
        Me.KKullaniciAdi.Visible = False
        akis_sayfaSayac.Controls.Add(Me.KKullaniciAdi)
        Me.YKullaniciAdi.Name = "YKullaniciAdi"
        Me.YKullaniciAdi.Text = "YKullaniciAdi"
        Me.YKullaniciAdi.AutoSize = True
        Me.YKullaniciAdi.Visible = False
        akis_sayfaSayac.Controls.Add(Me.YKullaniciAdi)
        Me.TXSayacNo.Name = "TXSayacNo"
        Me.TXSayacNo.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TXSayacNo", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TXSayacNo)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TXTCihaz.Name = "TXTCihaz"
        Me.TXTCihaz.Width = 120
        Me.TXTCihaz.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TXTCihaz", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TXTCihaz)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TXTCMod.Name = "TXTCMod"
        Me.TXTCMod.Width = 120
        Me.TXTCMod.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TXTCMod", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TXTCMod)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TXTCMod1.Name = "TXTCMod1"
        Me.TXTCMod1.Width = 120
        Me.TXTCMod1.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TXTCMod1", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TXTCMod1)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TXTCSeri.Name = "TXTCSeri"
        Me.TXTCSeri.Width = 120
        Me.TXTCSeri.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TXTCSeri", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TXTCSeri)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TXKartNo.Name = "TXKartNo"
        Me.TXKartNo.Width = 120
        Me.TXKartNo.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TXKartNo", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TXKartNo)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TxtPulKatsayi.Name = "TxtPulKatsayi"
        Me.TxtPulKatsayi.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TxtPulKatsayi", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TxtPulKatsayi)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TXTAlgoMod.Name = "TXTAlgoMod"
        Me.TXTAlgoMod.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TXTAlgoMod", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TXTAlgoMod)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBox15", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBox15)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBox14", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBox14)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Width = 120
        Me.TextBox100.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBox100", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBox100)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TXSol.Name = "TXSol"
        Me.TXSol.Width = 120
        Me.TXSol.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TXSol", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TXSol)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Width = 120
        Me.TextBox7.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBox7", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBox7)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBox8", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBox8)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBox9", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBox9)
        akis_sayfaSayac.Controls.Add(cift)
        Me.hescekUD1.Name = "hescekUD1"
        Me.hescekUD1.Maximum = 999
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "hescekUD1", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.hescekUD1)
        akis_sayfaSayac.Controls.Add(cift)
        Me.MultiplierLbl.Name = "MultiplierLbl"
        Me.MultiplierLbl.AutoSize = True
        akis_sayfaSayac.Controls.Add(Me.MultiplierLbl)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Width = 200
        akis_sayfaSayac.Controls.Add(Me.ProgressBar1)
        Me.Label81.Name = "Label81"
        Me.Label81.AutoSize = True
        akis_sayfaSayac.Controls.Add(Me.Label81)
        Me.Label201.Name = "Label201"
        Me.Label201.AutoSize = True
        akis_sayfaSayac.Controls.Add(Me.Label201)
        Me.TextBox98.Name = "TextBox98"
        Me.TextBox98.Width = 120
        Me.TextBox98.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBox98", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBox98)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TextBox96.Name = "TextBox96"
        Me.TextBox96.Width = 120
        Me.TextBox96.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBox96", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBox96)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Width = 120
        Me.TextBox23.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBox23", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBox23)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Width = 120
        Me.TextBox19.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBox19", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBox19)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Width = 120
        Me.TextBox29.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBox29", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBox29)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Width = 120
        Me.TextBox31.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBox31", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBox31)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBox25", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBox25)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBox47", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBox47)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Width = 120
        Me.TextBox13.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBox13", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBox13)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBox17", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBox17)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Width = 120
        Me.TextBox27.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBox27", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBox27)
        akis_sayfaSayac.Controls.Add(cift)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBox2", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBox2)
        akis_sayfaSayac.Controls.Add(cift)
        Me.Checkvana.Name = "Checkvana"
        Me.Checkvana.Text = "Checkvana"
        Me.Checkvana.AutoSize = True
        akis_sayfaSayac.Controls.Add(Me.Checkvana)
        Me.Validvana.Name = "Validvana"
        Me.Validvana.Text = "Validvana"
        Me.Validvana.AutoSize = True
        akis_sayfaSayac.Controls.Add(Me.Validvana)
        Me.Checrole.Name = "Checrole"
        Me.Checrole.Text = "Checrole"
        Me.Checrole.AutoSize = True
        akis_sayfaSayac.Controls.Add(Me.Checrole)
        Me.Validrole.Name = "Validrole"
        Me.Validrole.Text = "Validrole"
        Me.Validrole.AutoSize = True
        akis_sayfaSayac.Controls.Add(Me.Validrole)
        Me.ModOto.Name = "ModOto"
        Me.ModOto.Text = "ModOto"
        Me.ModOto.AutoSize = True
        Me.ModOto.Enabled = False
        akis_sayfaSayac.Controls.Add(Me.ModOto)
        Me.ModManuel.Name = "ModManuel"
        Me.ModManuel.Text = "ModManuel"
        Me.ModManuel.AutoSize = True
        Me.ModManuel.Enabled = False
        akis_sayfaSayac.Controls.Add(Me.ModManuel)
        Me.gbKesintiYap.Name = "gbKesintiYap"
        Me.gbKesintiYap.Text = "gbKesintiYap"
        Me.gbKesintiYap.Size = New System.Drawing.Size(120, 40)
        Me.gbKesintiYap.Visible = False
        akis_sayfaSayac.Controls.Add(Me.gbKesintiYap)
        Me.TxtKesOkuPenceresi.Name = "TxtKesOkuPenceresi"
        Me.TxtKesOkuPenceresi.Width = 120
        Me.TxtKesOkuPenceresi.Visible = False
        akis_sayfaSayac.Controls.Add(Me.TxtKesOkuPenceresi)
        Me.SayacGrid.Name = "SayacGrid"
        Me.SayacGrid.Size = New System.Drawing.Size(900, 200)
        Me.SayacGrid.Columns.Add("SiraNo", "SiraNo")
        Me.SayacGrid.Columns.Add("SayacNo", "SayacNo")
        Me.SayacGrid.Columns.Add("KartNo", "KartNo")
        Me.SayacGrid.Columns.Add("Cihaz", "Cihaz")
        Me.SayacGrid.Columns.Add("Mod", "Mod")
        Me.SayacGrid.Columns.Add("Mod1", "Mod1")
        Me.SayacGrid.Columns.Add("Seri", "Seri")
        Me.SayacGrid.Columns.Add("Tarih", "Tarih")
        Me.SayacGrid.Columns.Add("KapakAcma", "KapakAcma")
        Me.SayacGrid.Columns.Add("Sol", "Sol")
        akis_sayfaSayac.Controls.Add(Me.SayacGrid)
        akis_sayfaSayac.SetFlowBreak(Me.SayacGrid, True)
        Me.txbSayacNumarasi.Name = "txbSayacNumarasi"
        Me.txbSayacNumarasi.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txbSayacNumarasi", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txbSayacNumarasi)
        akis_sayfaProgram.Controls.Add(cift)
        Me.pbxOnayIsareti.Name = "pbxOnayIsareti"
        Me.pbxOnayIsareti.Size = New System.Drawing.Size(32, 32)
        akis_sayfaProgram.Controls.Add(Me.pbxOnayIsareti)
        Me.txbTcklLimit.Name = "txbTcklLimit"
        Me.txbTcklLimit.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txbTcklLimit", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txbTcklLimit)
        akis_sayfaProgram.Controls.Add(cift)
        Me.txbAsilLimit.Name = "txbAsilLimit"
        Me.txbAsilLimit.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txbAsilLimit", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txbAsilLimit)
        akis_sayfaProgram.Controls.Add(cift)
        Me.txbIkazLimiti.Name = "txbIkazLimiti"
        Me.txbIkazLimiti.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txbIkazLimiti", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txbIkazLimiti)
        akis_sayfaProgram.Controls.Add(cift)
        Me.txbGonderilecekGrm.Name = "txbGonderilecekGrm"
        Me.txbGonderilecekGrm.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txbGonderilecekGrm", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txbGonderilecekGrm)
        akis_sayfaProgram.Controls.Add(cift)
        Me.cdbxGrupIsmi.Name = "cdbxGrupIsmi"
        Me.cdbxGrupIsmi.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "cdbxGrupIsmi", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.cdbxGrupIsmi)
        akis_sayfaProgram.Controls.Add(cift)
        Me.cmbxMesajTuru.Name = "cmbxMesajTuru"
        Me.cmbxMesajTuru.Width = 120
        Me.cmbxMesajTuru.Items.Add("1")
        Me.cmbxMesajTuru.Items.Add("2")
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "cmbxMesajTuru", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.cmbxMesajTuru)
        akis_sayfaProgram.Controls.Add(cift)
        Me.cmbxKisiKurum.Name = "cmbxKisiKurum"
        Me.cmbxKisiKurum.Width = 120
        Me.cmbxKisiKurum.Items.Add("Kişi")
        Me.cmbxKisiKurum.Items.Add("Kurum")
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "cmbxKisiKurum", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.cmbxKisiKurum)
        akis_sayfaProgram.Controls.Add(cift)
        Me.cmbxFaz.Name = "cmbxFaz"
        Me.cmbxFaz.Width = 120
        Me.cmbxFaz.Items.Add("Tek Faz")
        Me.cmbxFaz.Items.Add("Üç Faz")
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "cmbxFaz", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.cmbxFaz)
        akis_sayfaProgram.Controls.Add(cift)
        Me.cmbxPort.Name = "cmbxPort"
        Me.cmbxPort.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "cmbxPort", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.cmbxPort)
        akis_sayfaProgram.Controls.Add(cift)
        Me.cmbxHiz.Name = "cmbxHiz"
        Me.cmbxHiz.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "cmbxHiz", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.cmbxHiz)
        akis_sayfaProgram.Controls.Add(cift)
        Me.TbAyarlaveKaydet.Name = "TbAyarlaveKaydet"
        Me.TbAyarlaveKaydet.Text = "TbAyarlaveKaydet"
        Me.TbAyarlaveKaydet.AutoSize = True
        akis_sayfaProgram.Controls.Add(Me.TbAyarlaveKaydet)
        Me.btnYeniKayit.Name = "btnYeniKayit"
        Me.btnYeniKayit.Text = "btnYeniKayit"
        Me.btnYeniKayit.AutoSize = True
        akis_sayfaProgram.Controls.Add(Me.btnYeniKayit)
        Me.btnAyarla.Name = "btnAyarla"
        Me.btnAyarla.Text = "btnAyarla"
        Me.btnAyarla.AutoSize = True
        akis_sayfaProgram.Controls.Add(Me.btnAyarla)
        Me.Button57.Name = "Button57"
        Me.Button57.Text = "Button57"
        Me.Button57.AutoSize = True
        akis_sayfaProgram.Controls.Add(Me.Button57)
        Me.Button30.Name = "Button30"
        Me.Button30.Text = "Button30"
        Me.Button30.AutoSize = True
        akis_sayfaProgram.Controls.Add(Me.Button30)
        Me.btnBaglan.Name = "btnBaglan"
        Me.btnBaglan.Text = "btnBaglan"
        Me.btnBaglan.AutoSize = True
        akis_sayfaProgram.Controls.Add(Me.btnBaglan)
        Me.btnDurdur.Name = "btnDurdur"
        Me.btnDurdur.Text = "btnDurdur"
        Me.btnDurdur.AutoSize = True
        akis_sayfaProgram.Controls.Add(Me.btnDurdur)
        Me.btnSifirla.Name = "btnSifirla"
        Me.btnSifirla.Text = "btnSifirla"
        Me.btnSifirla.AutoSize = True
        akis_sayfaProgram.Controls.Add(Me.btnSifirla)
        Me.btnOku.Name = "btnOku"
        Me.btnOku.Text = "btnOku"
        Me.btnOku.AutoSize = True
        akis_sayfaProgram.Controls.Add(Me.btnOku)
        Me.btnKodDegistir.Name = "btnKodDegistir"
        Me.btnKodDegistir.Text = "btnKodDegistir"
        Me.btnKodDegistir.AutoSize = True
        akis_sayfaProgram.Controls.Add(Me.btnKodDegistir)
        Me.lblSaniyeKalanLimiti.Name = "lblSaniyeKalanLimiti"
        Me.lblSaniyeKalanLimiti.AutoSize = True
        akis_sayfaProgram.Controls.Add(Me.lblSaniyeKalanLimiti)
        Me.lblToplamKayit.Name = "lblToplamKayit"
        Me.lblToplamKayit.AutoSize = True
        akis_sayfaProgram.Controls.Add(Me.lblToplamKayit)
        Me.lblBaglandi.Name = "lblBaglandi"
        Me.lblBaglandi.Text = "lblBaglandi"
        Me.lblBaglandi.AutoSize = True
        akis_sayfaProgram.Controls.Add(Me.lblBaglandi)
        Me.lblUyari.Name = "lblUyari"
        Me.lblUyari.Text = "lblUyari"
        Me.lblUyari.AutoSize = True
        akis_sayfaProgram.Controls.Add(Me.lblUyari)
        Me.lblMesaj.Name = "lblMesaj"
        Me.lblMesaj.Text = "lblMesaj"
        Me.lblMesaj.AutoSize = True
        akis_sayfaProgram.Controls.Add(Me.lblMesaj)
        Me.pbxUyari.Name = "pbxUyari"
        Me.pbxUyari.Size = New System.Drawing.Size(32, 32)
        akis_sayfaProgram.Controls.Add(Me.pbxUyari)
        Me.pbxBaglandi.Name = "pbxBaglandi"
        Me.pbxBaglandi.Size = New System.Drawing.Size(32, 32)
        akis_sayfaProgram.Controls.Add(Me.pbxBaglandi)
        Me.txbMesaj.Name = "txbMesaj"
        Me.txbMesaj.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txbMesaj", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txbMesaj)
        akis_sayfaProgram.Controls.Add(cift)
        Me.txbAd.Name = "txbAd"
        Me.txbAd.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txbAd", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txbAd)
        akis_sayfaProgram.Controls.Add(cift)
        Me.txbSoyad.Name = "txbSoyad"
        Me.txbSoyad.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txbSoyad", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txbSoyad)
        akis_sayfaProgram.Controls.Add(cift)
        Me.txbAdres.Name = "txbAdres"
        Me.txbAdres.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txbAdres", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txbAdres)
        akis_sayfaProgram.Controls.Add(cift)
        Me.txbTelefon.Name = "txbTelefon"
        Me.txbTelefon.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txbTelefon", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txbTelefon)
        akis_sayfaProgram.Controls.Add(cift)
        Me.txbMail.Name = "txbMail"
        Me.txbMail.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txbMail", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txbMail)
        akis_sayfaProgram.Controls.Add(cift)
        Me.txbIl.Name = "txbIl"
        Me.txbIl.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txbIl", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txbIl)
        akis_sayfaProgram.Controls.Add(cift)
        Me.txbIlce.Name = "txbIlce"
        Me.txbIlce.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txbIlce", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txbIlce)
        akis_sayfaProgram.Controls.Add(cift)
        Me.txbNot.Name = "txbNot"
        Me.txbNot.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txbNot", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txbNot)
        akis_sayfaProgram.Controls.Add(cift)
        Me.txbKurum.Name = "txbKurum"
        Me.txbKurum.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txbKurum", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txbKurum)
        akis_sayfaProgram.Controls.Add(cift)
        Me.txbVergiNo.Name = "txbVergiNo"
        Me.txbVergiNo.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txbVergiNo", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txbVergiNo)
        akis_sayfaProgram.Controls.Add(cift)
        Me.txbAboneNo.Name = "txbAboneNo"
        Me.txbAboneNo.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "txbAboneNo", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.txbAboneNo)
        akis_sayfaProgram.Controls.Add(cift)
        Me.lblKod1.Name = "lblKod1"
        Me.lblKod1.Text = "lblKod1"
        Me.lblKod1.AutoSize = True
        Me.lblKod1.Visible = False
        akis_sayfaProgram.Controls.Add(Me.lblKod1)
        Me.txbKod1.Name = "txbKod1"
        Me.txbKod1.Width = 120
        Me.txbKod1.Visible = False
        akis_sayfaProgram.Controls.Add(Me.txbKod1)
        Me.lblKod2.Name = "lblKod2"
        Me.lblKod2.Text = "lblKod2"
        Me.lblKod2.AutoSize = True
        Me.lblKod2.Visible = False
        akis_sayfaProgram.Controls.Add(Me.lblKod2)
        Me.txbKod2.Name = "txbKod2"
        Me.txbKod2.Width = 120
        Me.txbKod2.Visible = False
        akis_sayfaProgram.Controls.Add(Me.txbKod2)
        Me.btnKodGonder.Name = "btnKodGonder"
        Me.btnKodGonder.Text = "btnKodGonder"
        Me.btnKodGonder.AutoSize = True
        Me.btnKodGonder.Visible = False
        akis_sayfaProgram.Controls.Add(Me.btnKodGonder)
        Me.pnlOkuma.Name = "pnlOkuma"
        Me.pnlOkuma.Size = New System.Drawing.Size(220, 40)
        Me.pnlOkuma.Visible = False
        akis_sayfaProgram.Controls.Add(Me.pnlOkuma)
        Me.pbrOkuma.Name = "pbrOkuma"
        Me.pbrOkuma.Width = 200
        Me.pnlOkuma.Controls.Add(Me.pbrOkuma)
        Me.Sekmeler.Name = "Sekmeler"
        Me.Kutu1.Name = "Kutu1"
        Me.Kutu1.Width = 120
        Me.Kutu1.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "Kutu1", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.Kutu1)
        akis_sekmeKutu.Controls.Add(cift)
        Me.Kutu2.Name = "Kutu2"
        Me.Kutu2.Width = 120
        Me.Kutu2.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "Kutu2", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.Kutu2)
        akis_sekmeKutu.Controls.Add(cift)
        Me.Kutu3.Name = "Kutu3"
        Me.Kutu3.Width = 120
        Me.Kutu3.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "Kutu3", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.Kutu3)
        akis_sekmeKutu.Controls.Add(cift)
        Me.Kutu4.Name = "Kutu4"
        Me.Kutu4.Width = 120
        Me.Kutu4.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "Kutu4", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.Kutu4)
        akis_sekmeKutu.Controls.Add(cift)
        Me.Kutu5.Name = "Kutu5"
        Me.Kutu5.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "Kutu5", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.Kutu5)
        akis_sekmeKutu.Controls.Add(cift)
        Me.Kutu6.Name = "Kutu6"
        Me.Kutu6.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "Kutu6", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.Kutu6)
        akis_sekmeKutu.Controls.Add(cift)
        Me.Kutu7.Name = "Kutu7"
        Me.Kutu7.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "Kutu7", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.Kutu7)
        akis_sekmeKutu.Controls.Add(cift)
        Me.Kutu8.Name = "Kutu8"
        Me.Kutu8.Width = 120
        Me.Kutu8.Visible = False
        akis_sekmeKutu.Controls.Add(Me.Kutu8)
        Me.Kutu9.Name = "Kutu9"
        Me.Kutu9.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "Kutu9", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.Kutu9)
        akis_sekmeKutu.Controls.Add(cift)
        Me.Kutu10.Name = "Kutu10"
        Me.Kutu10.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "Kutu10", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.Kutu10)
        akis_sekmeKutu.Controls.Add(cift)
        Me.Kutu11.Name = "Kutu11"
        Me.Kutu11.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "Kutu11", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.Kutu11)
        akis_sekmeKutu.Controls.Add(cift)
        Me.Kutu12.Name = "Kutu12"
        Me.Kutu12.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "Kutu12", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.Kutu12)
        akis_sekmeKutu.Controls.Add(cift)
        Me.Kutu13.Name = "Kutu13"
        Me.Kutu13.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "Kutu13", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.Kutu13)
        akis_sekmeKutu.Controls.Add(cift)
        Me.Kutu14.Name = "Kutu14"
        Me.Kutu14.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "Kutu14", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.Kutu14)
        akis_sekmeKutu.Controls.Add(cift)
        Me.Kutu15.Name = "Kutu15"
        Me.Kutu15.Width = 120
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "Kutu15", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.Kutu15)
        akis_sekmeKutu.Controls.Add(cift)
        Me.Kutu16.Name = "Kutu16"
        Me.Kutu16.Width = 120
        Me.Kutu16.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "Kutu16", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.Kutu16)
        akis_sekmeKutu.Controls.Add(cift)
        Me.Kontrol1.Name = "Kontrol1"
        Me.Kontrol1.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol1)
        Me.Kontrol2.Name = "Kontrol2"
        Me.Kontrol2.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol2)
        Me.Kontrol3.Name = "Kontrol3"
        Me.Kontrol3.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol3)
        Me.Kontrol4.Name = "Kontrol4"
        Me.Kontrol4.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol4)
        Me.Kontrol5.Name = "Kontrol5"
        Me.Kontrol5.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol5)
        Me.Kontrol6.Name = "Kontrol6"
        Me.Kontrol6.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol6)
        Me.Kontrol7.Name = "Kontrol7"
        Me.Kontrol7.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol7)
        Me.Kontrol8.Name = "Kontrol8"
        Me.Kontrol8.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol8)
        Me.Kontrol9.Name = "Kontrol9"
        Me.Kontrol9.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol9)
        Me.Kontrol10.Name = "Kontrol10"
        Me.Kontrol10.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol10)
        Me.Kontrol11.Name = "Kontrol11"
        Me.Kontrol11.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol11)
        Me.Kontrol12.Name = "Kontrol12"
        Me.Kontrol12.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol12)
        Me.Kontrol13.Name = "Kontrol13"
        Me.Kontrol13.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol13)
        Me.Kontrol14.Name = "Kontrol14"
        Me.Kontrol14.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol14)
        Me.Kontrol15.Name = "Kontrol15"
        Me.Kontrol15.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol15)
        Me.Kontrol16.Name = "Kontrol16"
        Me.Kontrol16.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol16)
        Me.Kontrol17.Name = "Kontrol17"
        Me.Kontrol17.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol17)
        Me.Kontrol18.Name = "Kontrol18"
        Me.Kontrol18.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol18)
        Me.Kontrol19.Name = "Kontrol19"
        Me.Kontrol19.AutoSize = True
        Me.Kontrol19.Visible = False
        akis_sekmeKutu.Controls.Add(Me.Kontrol19)
        Me.Kontrol20.Name = "Kontrol20"
        Me.Kontrol20.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol20)
        Me.Kontrol21.Name = "Kontrol21"
        Me.Kontrol21.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol21)
        Me.Kontrol22.Name = "Kontrol22"
        Me.Kontrol22.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol22)
        Me.Kontrol23.Name = "Kontrol23"
        Me.Kontrol23.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol23)
        Me.Kontrol24.Name = "Kontrol24"
        Me.Kontrol24.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol24)
        Me.Kontrol25.Name = "Kontrol25"
        Me.Kontrol25.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol25)
        Me.Kontrol28.Name = "Kontrol28"
        Me.Kontrol28.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol28)
        Me.Kontrol29.Name = "Kontrol29"
        Me.Kontrol29.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol29)
        Me.Kontrol31.Name = "Kontrol31"
        Me.Kontrol31.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol31)
        Me.Kontrol32.Name = "Kontrol32"
        Me.Kontrol32.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol32)
        Me.Kontrol33.Name = "Kontrol33"
        Me.Kontrol33.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol33)
        Me.Kontrol34.Name = "Kontrol34"
        Me.Kontrol34.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol34)
        Me.Kontrol35.Name = "Kontrol35"
        Me.Kontrol35.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol35)
        Me.Kontrol36.Name = "Kontrol36"
        Me.Kontrol36.AutoSize = True
        Me.Kontrol36.Visible = False
        akis_sekmeKutu.Controls.Add(Me.Kontrol36)
        Me.Kontrol37.Name = "Kontrol37"
        Me.Kontrol37.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol37)
        Me.Kontrol38.Name = "Kontrol38"
        Me.Kontrol38.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol38)
        Me.Kontrol39.Name = "Kontrol39"
        Me.Kontrol39.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol39)
        Me.Kontrol40.Name = "Kontrol40"
        Me.Kontrol40.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol40)
        Me.Kontrol41.Name = "Kontrol41"
        Me.Kontrol41.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol41)
        Me.Kontrol42.Name = "Kontrol42"
        Me.Kontrol42.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol42)
        Me.Kontrol43.Name = "Kontrol43"
        Me.Kontrol43.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol43)
        Me.Kontrol44.Name = "Kontrol44"
        Me.Kontrol44.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol44)
        Me.Kontrol45.Name = "Kontrol45"
        Me.Kontrol45.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol45)
        Me.Kontrol46.Name = "Kontrol46"
        Me.Kontrol46.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol46)
        Me.Kontrol47.Name = "Kontrol47"
        Me.Kontrol47.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol47)
        Me.Kontrol48.Name = "Kontrol48"
        Me.Kontrol48.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol48)
        Me.Kontrol49.Name = "Kontrol49"
        Me.Kontrol49.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol49)
        Me.Kontrol50.Name = "Kontrol50"
        Me.Kontrol50.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol50)
        Me.Kontrol63.Name = "Kontrol63"
        Me.Kontrol63.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol63)
        Me.Kontrol64.Name = "Kontrol64"
        Me.Kontrol64.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol64)
        Me.Kontrol72.Name = "Kontrol72"
        Me.Kontrol72.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol72)
        Me.Kontrol76.Name = "Kontrol76"
        Me.Kontrol76.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol76)
        Me.Kontrol77.Name = "Kontrol77"
        Me.Kontrol77.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol77)
        Me.Kontrol78.Name = "Kontrol78"
        Me.Kontrol78.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol78)
        Me.Kontrol79.Name = "Kontrol79"
        Me.Kontrol79.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol79)
        Me.Kontrol80.Name = "Kontrol80"
        Me.Kontrol80.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol80)
        Me.Kontrol81.Name = "Kontrol81"
        Me.Kontrol81.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol81)
        Me.Kontrol89.Name = "Kontrol89"
        Me.Kontrol89.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol89)
        Me.Kontrol90.Name = "Kontrol90"
        Me.Kontrol90.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol90)
        Me.Kontrol91.Name = "Kontrol91"
        Me.Kontrol91.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol91)
        Me.Kontrol92.Name = "Kontrol92"
        Me.Kontrol92.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol92)
        Me.Kontrol95.Name = "Kontrol95"
        Me.Kontrol95.AutoSize = True
        Me.Kontrol95.Visible = False
        akis_sekmeKutu.Controls.Add(Me.Kontrol95)
        Me.Kontrol96.Name = "Kontrol96"
        Me.Kontrol96.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol96)
        Me.Kontrol97.Name = "Kontrol97"
        Me.Kontrol97.AutoSize = True
        Me.Kontrol97.Visible = False
        akis_sekmeKutu.Controls.Add(Me.Kontrol97)
        Me.Kontrol17b.Name = "Kontrol17b"
        Me.Kontrol17b.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol17b)
        Me.Kontrol19b.Name = "Kontrol19b"
        Me.Kontrol19b.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol19b)
        Me.Kontrol50b.Name = "Kontrol50b"
        Me.Kontrol50b.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.Kontrol50b)
        Me.KontrolTL.Name = "KontrolTL"
        Me.KontrolTL.AutoSize = True
        akis_sekmeKutu.Controls.Add(Me.KontrolTL)
        Me.Tablo.Name = "Tablo"
        Me.Tablo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tablo.Columns.Add("LoctreeName", "LoctreeName")
        Me.Tablo.Columns.Add("ALAN", "ALAN")
        Me.Tablo.Columns.Add("KALAN", "KALAN")
        Me.Tablo.Columns.Add("M3", "M3")
        Me.Tablo.Columns.Add("%", "%")
        Me.Tablo.Columns.Add("LEVEL", "LEVEL")
        Me.Tablo.Columns.Add("BİRİM", "BİRİM")
        Me.Tablo.Columns.Add("CINSI", "CINSI")
        Me.Tablo.Columns.Add("FAB", "FAB")
        Me.Tablo.Columns.Add("TIP", "TIP")
        sekmeTablo.Controls.Add(Me.Tablo)
        AddHandler Me.TbAyarlaveKaydet.Click, AddressOf Me.TbAyarlaveKaydet_Click
        AddHandler Me.Button30.Click, AddressOf Me.Button30_Click
        AddHandler Me.btnYeniKayit.Click, AddressOf Me.btnYeniKayit_Click
        AddHandler Me.btnKodDegistir.Click, AddressOf Me.btnKodDegistir_Click
        AddHandler Me.btnKodGonder.Click, AddressOf Me.btnKodGonder_Click
        AddHandler Me.btnOku.Click, AddressOf Me.btnOku_Click
        AddHandler Me.BtnSayacOku.Click, AddressOf Me.BtnSayacOku_Click
        AddHandler Me.cmbxMesajTuru.SelectedIndexChanged, AddressOf Me.cmbxMesajTuru_SelectedIndexChanged
        AddHandler Me.cmbxKisiKurum.SelectedIndexChanged, AddressOf Me.cmbxKisiKurum_SelectedIndexChanged
        AddHandler Me.cmbxFaz.SelectedIndexChanged, AddressOf Me.cmbxFaz_SelectedIndexChanged
        AddHandler Me.Kutu1.KeyPress, AddressOf Me.Kutu1_KeyPress
        AddHandler Me.Kutu2.KeyPress, AddressOf Me.Kutu2_KeyPress
        AddHandler Me.Kutu3.KeyPress, AddressOf Me.Kutu3_KeyPress
        AddHandler Me.Kutu4.KeyPress, AddressOf Me.Kutu4_KeyPress
        AddHandler Me.Kutu5.KeyPress, AddressOf Me.Kutu5_KeyPress
        AddHandler Me.Kutu6.KeyPress, AddressOf Me.Kutu6_KeyPress
        AddHandler Me.Kutu7.KeyPress, AddressOf Me.Kutu7_KeyPress
        AddHandler Me.Kutu8.KeyPress, AddressOf Me.Kutu8_KeyPress
        AddHandler Me.Kutu9.KeyPress, AddressOf Me.Kutu9_KeyPress
        AddHandler Me.Kutu10.KeyPress, AddressOf Me.Kutu10_KeyPress
        AddHandler Me.Kutu11.KeyPress, AddressOf Me.Kutu11_KeyPress
        AddHandler Me.Kutu12.KeyPress, AddressOf Me.Kutu12_KeyPress
        AddHandler Me.Kutu13.KeyPress, AddressOf Me.Kutu13_KeyPress
        AddHandler Me.Kutu14.KeyPress, AddressOf Me.Kutu14_KeyPress
        AddHandler Me.Kutu15.KeyPress, AddressOf Me.Kutu15_KeyPress
        AddHandler Me.TmrVeriAl.Tick, AddressOf Me.TmrVeriAl_Tick
        AddHandler Me.params_rcvparams_btn.Tick, Sub() Portverisi()
        Me.Controls.Add(Me.Table_Para)
        ' Month and price-list choice, the logger download and the parking terminal.
        Dim sayfaKayitci As New System.Windows.Forms.TabPage()
        Dim sayfaSecim As New System.Windows.Forms.TabPage()
        Dim sayfaTerminal As New System.Windows.Forms.TabPage()
        Dim akis_sayfaKayitci As New System.Windows.Forms.FlowLayoutPanel()
        Dim akis_sayfaSecim As New System.Windows.Forms.FlowLayoutPanel()
        Dim akis_Params As New System.Windows.Forms.FlowLayoutPanel()
        Dim akis_RierCikistltab As New System.Windows.Forms.FlowLayoutPanel()
        sayfaKayitci.Text = "Kayıtçı"
        sayfaSecim.Text = "Ay / Fiyat Listesi"
        sayfaTerminal.Text = "Park Terminali"
        Me.Table_Para.TabPages.Add(sayfaKayitci)
        Me.Table_Para.TabPages.Add(sayfaTerminal)
        Me.Table_Para.TabPages.Add(sayfaSecim)
        akis_sayfaKayitci.Dock = System.Windows.Forms.DockStyle.Fill
        sayfaKayitci.Controls.Add(akis_sayfaKayitci)
        Me.TextBoxDeviceNo = New System.Windows.Forms.TextBox()
        Me.TextBoxDeviceNo.Name = "TextBoxDeviceNo"
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBoxDeviceNo", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBoxDeviceNo)
        akis_sayfaKayitci.Controls.Add(cift)
        Me.TextBoxOwner = New System.Windows.Forms.TextBox()
        Me.TextBoxOwner.Name = "TextBoxOwner"
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBoxOwner", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBoxOwner)
        akis_sayfaKayitci.Controls.Add(cift)
        Me.TextBoxPrName = New System.Windows.Forms.TextBox()
        Me.TextBoxPrName.Name = "TextBoxPrName"
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBoxPrName", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBoxPrName)
        akis_sayfaKayitci.Controls.Add(cift)
        Me.TextBoxHWRev = New System.Windows.Forms.TextBox()
        Me.TextBoxHWRev.Name = "TextBoxHWRev"
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBoxHWRev", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBoxHWRev)
        akis_sayfaKayitci.Controls.Add(cift)
        Me.TextBoxDate = New System.Windows.Forms.TextBox()
        Me.TextBoxDate.Name = "TextBoxDate"
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBoxDate", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBoxDate)
        akis_sayfaKayitci.Controls.Add(cift)
        Me.MaskedTextBoxDate = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBoxDate.Name = "MaskedTextBoxDate"
        Me.MaskedTextBoxDate.Mask = "00\.00\.00"
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "MaskedTextBoxDate", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.MaskedTextBoxDate)
        akis_sayfaKayitci.Controls.Add(cift)
        Me.TextBoxPolesayisi = New System.Windows.Forms.TextBox()
        Me.TextBoxPolesayisi.Name = "TextBoxPolesayisi"
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBoxPolesayisi", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBoxPolesayisi)
        akis_sayfaKayitci.Controls.Add(cift)
        Me.TextBoxStx = New System.Windows.Forms.TextBox()
        Me.TextBoxStx.Name = "TextBoxStx"
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TextBoxStx", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TextBoxStx)
        akis_sayfaKayitci.Controls.Add(cift)
        Me.ComboBoxPort = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPort.Name = "ComboBoxPort"
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "ComboBoxPort", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.ComboBoxPort)
        akis_sayfaKayitci.Controls.Add(cift)
        Me.ComboBoxTimeInterval = New System.Windows.Forms.ComboBox()
        Me.ComboBoxTimeInterval.Name = "ComboBoxTimeInterval"
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "ComboBoxTimeInterval", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.ComboBoxTimeInterval)
        akis_sayfaKayitci.Controls.Add(cift)
        Me.ButtonStart = New System.Windows.Forms.Button()
        Me.ButtonStart.Name = "ButtonStart"
        Me.ButtonStart.Text = "Start"
        akis_sayfaKayitci.Controls.Add(Me.ButtonStart)
        Me.ButtonBaslat = New System.Windows.Forms.Button()
        Me.ButtonBaslat.Name = "ButtonBaslat"
        Me.ButtonBaslat.Text = "Başlat"
        akis_sayfaKayitci.Controls.Add(Me.ButtonBaslat)
        Me.ButtonSonlandir = New System.Windows.Forms.Button()
        Me.ButtonSonlandir.Name = "ButtonSonlandir"
        Me.ButtonSonlandir.Text = "Sonlandır"
        akis_sayfaKayitci.Controls.Add(Me.ButtonSonlandir)
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Text = "Temizle"
        akis_sayfaKayitci.Controls.Add(Me.ButtonClear)
        Me.ButtonDurak = New System.Windows.Forms.Button()
        Me.ButtonDurak.Name = "ButtonDurak"
        Me.ButtonDurak.Text = "Durak"
        akis_sayfaKayitci.Controls.Add(Me.ButtonDurak)
        Me.ProgressBarOkuma = New System.Windows.Forms.ProgressBar()
        Me.ProgressBarOkuma.Name = "ProgressBarOkuma"
        Me.ProgressBarOkuma.Maximum = 12006
        akis_sayfaKayitci.Controls.Add(Me.ProgressBarOkuma)
        Me.LabelSonuc = New System.Windows.Forms.Label()
        Me.LabelSonuc.Name = "LabelSonuc"
        Me.LabelSonuc.Text = "Kaydedildi:"
        Me.LabelSonuc.AutoSize = True
        Me.LabelSonuc.Visible = False
        akis_sayfaKayitci.Controls.Add(Me.LabelSonuc)
        Me.LabelDurum = New System.Windows.Forms.Label()
        Me.LabelDurum.Name = "LabelDurum"
        Me.LabelDurum.AutoSize = True
        Me.LabelDurum.Visible = False
        akis_sayfaKayitci.Controls.Add(Me.LabelDurum)
        akis_sayfaSecim.Dock = System.Windows.Forms.DockStyle.Fill
        sayfaSecim.Controls.Add(akis_sayfaSecim)
        Me.iceri_btn_yazi = New System.Windows.Forms.TextBox()
        Me.iceri_btn_yazi.Name = "iceri_btn_yazi"
        Me.iceri_btn_yazi.Width = 160
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "iceri_btn_yazi", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.iceri_btn_yazi)
        akis_sayfaSecim.Controls.Add(cift)
        Me.FiyatListesiKutu = New System.Windows.Forms.TextBox()
        Me.FiyatListesiKutu.Name = "FiyatListesiKutu"
        Me.FiyatListesiKutu.Width = 160
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "FiyatListesiKutu", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.FiyatListesiKutu)
        akis_sayfaSecim.Controls.Add(cift)
        Me.Rs232Port = New Rs232()
        Me.tinen = New System.Windows.Forms.Timer(Me.components)
        Me.TerminalMenu = New System.Windows.Forms.MenuStrip()
        Me.PortAcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PortAcToolStripMenuItem.Name = "PortAcToolStripMenuItem"
        Me.PortAcToolStripMenuItem.Text = "Port Aç"
        Me.EthernetPortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EthernetPortToolStripMenuItem.Name = "EthernetPortToolStripMenuItem"
        Me.EthernetPortToolStripMenuItem.Text = "Ethernet Port"
        Me.SeriPortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeriPortToolStripMenuItem.Name = "SeriPortToolStripMenuItem"
        Me.SeriPortToolStripMenuItem.Text = "Seri Port"
        Me.PortSeriAlDegistir = New System.Windows.Forms.ToolStripMenuItem()
        Me.PortSeriAlDegistir.Name = "PortSeriAlDegistir"
        Me.PortSeriAlDegistir.Text = "Port Seri Al Değiştir"
        Me.EthernetSifreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EthernetSifreToolStripMenuItem.Name = "EthernetSifreToolStripMenuItem"
        Me.EthernetSifreToolStripMenuItem.Text = "Ethernet Şifre"
        Me.TahsilKapatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TahsilKapatToolStripMenuItem.Name = "TahsilKapatToolStripMenuItem"
        Me.TahsilKapatToolStripMenuItem.Text = "Tahsil Kapat"
        Me.TahsilSilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TahsilSilToolStripMenuItem.Name = "TahsilSilToolStripMenuItem"
        Me.TahsilSilToolStripMenuItem.Text = "Tahsil Sil"
        Me.TahsilGirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TahsilGirToolStripMenuItem.Name = "TahsilGirToolStripMenuItem"
        Me.TahsilGirToolStripMenuItem.Text = "Tahsil Gir"
        Me.UrunListesiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UrunListesiToolStripMenuItem.Name = "UrunListesiToolStripMenuItem"
        Me.UrunListesiToolStripMenuItem.Text = "Ürün Listesi"
        Me.UrunKapatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UrunKapatToolStripMenuItem.Name = "UrunKapatToolStripMenuItem"
        Me.UrunKapatToolStripMenuItem.Text = "Ürün Kapat"
        Me.PortSeriAlDegistir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EthernetSifreToolStripMenuItem, Me.TahsilKapatToolStripMenuItem, Me.TahsilSilToolStripMenuItem, Me.TahsilGirToolStripMenuItem, Me.UrunListesiToolStripMenuItem, Me.UrunKapatToolStripMenuItem})
        Me.TerminalMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PortAcToolStripMenuItem, Me.EthernetPortToolStripMenuItem, Me.SeriPortToolStripMenuItem, Me.PortSeriAlDegistir})
        Me.RiSekme = New System.Windows.Forms.TabControl()
        Me.RiSekme.Name = "RiSekme"
        Me.RiSekme.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Params = New System.Windows.Forms.TabPage()
        Me.Params.Name = "Params"
        Me.Params.Text = "Params"
        Me.RiSekme.TabPages.Add(Me.Params)
        Me.TahsilListeTab = New System.Windows.Forms.TabPage()
        Me.TahsilListeTab.Name = "TahsilListeTab"
        Me.TahsilListeTab.Text = "Tahsil Listesi"
        Me.RiSekme.TabPages.Add(Me.TahsilListeTab)
        Me.RierCikistltab = New System.Windows.Forms.TabPage()
        Me.RierCikistltab.Name = "RierCikistltab"
        Me.RierCikistltab.Text = "Rier Çıkış"
        Me.RiSekme.TabPages.Add(Me.RierCikistltab)
        sayfaTerminal.Controls.Add(Me.RiSekme)
        Me.TerminalMenu.Dock = System.Windows.Forms.DockStyle.Top
        sayfaTerminal.Controls.Add(Me.TerminalMenu)
        akis_Params.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Params.Controls.Add(akis_Params)
        Me.PortSecimPaneli = New System.Windows.Forms.Panel()
        Me.PortSecimPaneli.Name = "PortSecimPaneli"
        Me.PortSecimPaneli.AutoSize = True
        Me.PortSecimPaneli.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PortSecimPaneli.Controls.Add(New System.Windows.Forms.Label With {.Text = "PortSecimPaneli", .AutoSize = True})
        akis_Params.Controls.Add(Me.PortSecimPaneli)
        Me.PanelPortSecim = New System.Windows.Forms.Panel()
        Me.PanelPortSecim.Name = "PanelPortSecim"
        Me.PanelPortSecim.AutoSize = True
        Me.PanelPortSecim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelPortSecim.Controls.Add(New System.Windows.Forms.Label With {.Text = "PanelPortSecim", .AutoSize = True})
        akis_Params.Controls.Add(Me.PanelPortSecim)
        Me.PanelSeriPort = New System.Windows.Forms.Panel()
        Me.PanelSeriPort.Name = "PanelSeriPort"
        Me.PanelSeriPort.AutoSize = True
        Me.PanelSeriPort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSeriPort.Controls.Add(New System.Windows.Forms.Label With {.Text = "PanelSeriPort", .AutoSize = True})
        akis_Params.Controls.Add(Me.PanelSeriPort)
        Me.PanelEthernetPort = New System.Windows.Forms.Panel()
        Me.PanelEthernetPort.Name = "PanelEthernetPort"
        Me.PanelEthernetPort.AutoSize = True
        Me.PanelEthernetPort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelEthernetPort.Controls.Add(New System.Windows.Forms.Label With {.Text = "PanelEthernetPort", .AutoSize = True})
        akis_Params.Controls.Add(Me.PanelEthernetPort)
        Me.BtnPortAc = New System.Windows.Forms.Button()
        Me.BtnPortAc.Name = "BtnPortAc"
        Me.BtnPortAc.Text = "Port Aç"
        Me.BtnPortAc.Top = 20
        Me.PortSecimPaneli.Controls.Add(Me.BtnPortAc)
        Me.btndurumLabel1 = New System.Windows.Forms.Label()
        Me.btndurumLabel1.Name = "btndurumLabel1"
        Me.btndurumLabel1.AutoSize = True
        akis_Params.Controls.Add(Me.btndurumLabel1)
        Me.toolleftLabel = New System.Windows.Forms.ProgressBar()
        Me.toolleftLabel.Name = "toolleftLabel"
        akis_Params.Controls.Add(Me.toolleftLabel)
        Me.ParkYeri = New System.Windows.Forms.TextBox()
        Me.ParkYeri.Name = "ParkYeri"
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "ParkYeri", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.ParkYeri)
        akis_Params.Controls.Add(cift)
        Me.PlakaNo = New System.Windows.Forms.TextBox()
        Me.PlakaNo.Name = "PlakaNo"
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "PlakaNo", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.PlakaNo)
        akis_Params.Controls.Add(cift)
        Me.TahsilPlakaNo = New System.Windows.Forms.TextBox()
        Me.TahsilPlakaNo.Name = "TahsilPlakaNo"
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TahsilPlakaNo", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TahsilPlakaNo)
        akis_Params.Controls.Add(cift)
        Me.Parkucretlabel = New System.Windows.Forms.Label()
        Me.Parkucretlabel.Name = "Parkucretlabel"
        Me.Parkucretlabel.AutoSize = True
        akis_Params.Controls.Add(Me.Parkucretlabel)
        Me.BtnTahsilAc = New System.Windows.Forms.Button()
        Me.BtnTahsilAc.Name = "BtnTahsilAc"
        Me.BtnTahsilAc.Text = "Tahsil Aç"
        Me.BtnTahsilAc.AutoSize = True
        akis_Params.Controls.Add(Me.BtnTahsilAc)
        Me.BtnParkEt = New System.Windows.Forms.Button()
        Me.BtnParkEt.Name = "BtnParkEt"
        Me.BtnParkEt.Text = "Park Et"
        Me.BtnParkEt.AutoSize = True
        akis_Params.Controls.Add(Me.BtnParkEt)
        Me.BtnongoruParkEt = New System.Windows.Forms.Button()
        Me.BtnongoruParkEt.Name = "BtnongoruParkEt"
        Me.BtnongoruParkEt.Text = "Öngörü Park Et"
        Me.BtnongoruParkEt.AutoSize = True
        akis_Params.Controls.Add(Me.BtnongoruParkEt)
        Me.btniptalParkEt = New System.Windows.Forms.Button()
        Me.btniptalParkEt.Name = "btniptalParkEt"
        Me.btniptalParkEt.Text = "İptal Park Et"
        Me.btniptalParkEt.AutoSize = True
        akis_Params.Controls.Add(Me.btniptalParkEt)
        Me.brnetTahsil = New System.Windows.Forms.Button()
        Me.brnetTahsil.Name = "brnetTahsil"
        Me.brnetTahsil.Text = "Net Tahsil"
        Me.brnetTahsil.AutoSize = True
        akis_Params.Controls.Add(Me.brnetTahsil)
        Me.gosterParcabtn = New System.Windows.Forms.Button()
        Me.gosterParcabtn.Name = "gosterParcabtn"
        Me.gosterParcabtn.Text = "Göster Parça"
        Me.gosterParcabtn.AutoSize = True
        akis_Params.Controls.Add(Me.gosterParcabtn)
        Me.SayfaOnizlemeBtn = New System.Windows.Forms.Button()
        Me.SayfaOnizlemeBtn.Name = "SayfaOnizlemeBtn"
        Me.SayfaOnizlemeBtn.Text = "Sayfa Önizleme"
        Me.SayfaOnizlemeBtn.AutoSize = True
        akis_Params.Controls.Add(Me.SayfaOnizlemeBtn)
        Me.BtnYazdir = New System.Windows.Forms.Button()
        Me.BtnYazdir.Name = "BtnYazdir"
        Me.BtnYazdir.Text = "Yazdır"
        Me.BtnYazdir.AutoSize = True
        akis_Params.Controls.Add(Me.BtnYazdir)
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.STsNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.STsNo.Name = "STsNo"
        Me.STsNo.HeaderText = "No"
        Me.STsPark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.STsPark.Name = "STsPark"
        Me.STsPark.HeaderText = "Park Yeri"
        Me.STsPlakNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.STsPlakNo.Name = "STsPlakNo"
        Me.STsPlakNo.HeaderText = "Plaka No"
        Me.DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.STsNo, Me.STsPark, Me.STsPlakNo})
        Me.TahsilListeTab.Controls.Add(Me.DataGridView)
        akis_RierCikistltab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RierCikistltab.Controls.Add(akis_RierCikistltab)
        Me.DescKartToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.DescKartToolStrip3.Name = "DescKartToolStrip3"
        Me.DescKartToolStrip3.Dock = System.Windows.Forms.DockStyle.None
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "DescKartToolStrip3", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.DescKartToolStrip3)
        akis_RierCikistltab.Controls.Add(cift)
        Me.RierimizTolstrip = New System.Windows.Forms.ToolStrip()
        Me.RierimizTolstrip.Name = "RierimizTolstrip"
        Me.RierimizTolstrip.Dock = System.Windows.Forms.DockStyle.None
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "RierimizTolstrip", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.RierimizTolstrip)
        akis_RierCikistltab.Controls.Add(cift)
        Me.Ekran3 = New System.Windows.Forms.Panel()
        Me.Ekran3.Name = "Ekran3"
        Me.Ekran3.Size = New System.Drawing.Size(120, 24)
        Me.Ekran3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "Ekran3", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.Ekran3)
        akis_RierCikistltab.Controls.Add(cift)
        Me.KucukParkPuan = New System.Windows.Forms.Panel()
        Me.KucukParkPuan.Name = "KucukParkPuan"
        Me.KucukParkPuan.Size = New System.Drawing.Size(120, 24)
        Me.KucukParkPuan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "KucukParkPuan", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.KucukParkPuan)
        akis_RierCikistltab.Controls.Add(cift)
        Me.DescKartTahsilToplamTable = New System.Windows.Forms.TableLayoutPanel()
        Me.DescKartTahsilToplamTable.Name = "DescKartTahsilToplamTable"
        Me.DescKartTahsilToplamTable.Size = New System.Drawing.Size(120, 24)
        Me.DescKartTahsilToplamTable.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "DescKartTahsilToplamTable", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.DescKartTahsilToplamTable)
        akis_RierCikistltab.Controls.Add(cift)
        Me.ParkEtUpDw = New System.Windows.Forms.NumericUpDown()
        Me.ParkEtUpDw.Name = "ParkEtUpDw"
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "ParkEtUpDw", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.ParkEtUpDw)
        akis_RierCikistltab.Controls.Add(cift)
        Me.MerkezTableTextBox = New System.Windows.Forms.TextBox()
        Me.MerkezTableTextBox.Name = "MerkezTableTextBox"
        Me.MerkezTableTextBox.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "MerkezTableTextBox", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.MerkezTableTextBox)
        akis_RierCikistltab.Controls.Add(cift)
        Me.SaatlerigirerkenTextBox = New System.Windows.Forms.TextBox()
        Me.SaatlerigirerkenTextBox.Name = "SaatlerigirerkenTextBox"
        Me.SaatlerigirerkenTextBox.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "SaatlerigirerkenTextBox", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.SaatlerigirerkenTextBox)
        akis_RierCikistltab.Controls.Add(cift)
        Me.SaatlerGirisiTextBox = New System.Windows.Forms.TextBox()
        Me.SaatlerGirisiTextBox.Name = "SaatlerGirisiTextBox"
        Me.SaatlerGirisiTextBox.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "SaatlerGirisiTextBox", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.SaatlerGirisiTextBox)
        akis_RierCikistltab.Controls.Add(cift)
        Me.TarihlerGirisiTextBox = New System.Windows.Forms.TextBox()
        Me.TarihlerGirisiTextBox.Name = "TarihlerGirisiTextBox"
        Me.TarihlerGirisiTextBox.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "TarihlerGirisiTextBox", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.TarihlerGirisiTextBox)
        akis_RierCikistltab.Controls.Add(cift)
        Me.PlakaCTandemTextBox = New System.Windows.Forms.TextBox()
        Me.PlakaCTandemTextBox.Name = "PlakaCTandemTextBox"
        Me.PlakaCTandemTextBox.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "PlakaCTandemTextBox", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.PlakaCTandemTextBox)
        akis_RierCikistltab.Controls.Add(cift)
        Me.PlakaCekiciTextBox = New System.Windows.Forms.TextBox()
        Me.PlakaCekiciTextBox.Name = "PlakaCekiciTextBox"
        Me.PlakaCekiciTextBox.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "PlakaCekiciTextBox", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.PlakaCekiciTextBox)
        akis_RierCikistltab.Controls.Add(cift)
        Me.DorsePlakaTextBox = New System.Windows.Forms.TextBox()
        Me.DorsePlakaTextBox.Name = "DorsePlakaTextBox"
        Me.DorsePlakaTextBox.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "DorsePlakaTextBox", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.DorsePlakaTextBox)
        akis_RierCikistltab.Controls.Add(cift)
        Me.DorsePlakaTandemTextBox = New System.Windows.Forms.TextBox()
        Me.DorsePlakaTandemTextBox.Name = "DorsePlakaTandemTextBox"
        Me.DorsePlakaTandemTextBox.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "DorsePlakaTandemTextBox", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.DorsePlakaTandemTextBox)
        akis_RierCikistltab.Controls.Add(cift)
        Me.PlakalarigirerkenTextBox = New System.Windows.Forms.TextBox()
        Me.PlakalarigirerkenTextBox.Name = "PlakalarigirerkenTextBox"
        Me.PlakalarigirerkenTextBox.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "PlakalarigirerkenTextBox", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.PlakalarigirerkenTextBox)
        akis_RierCikistltab.Controls.Add(cift)
        Me.DorseTipiTextBox = New System.Windows.Forms.TextBox()
        Me.DorseTipiTextBox.Name = "DorseTipiTextBox"
        Me.DorseTipiTextBox.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "DorseTipiTextBox", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.DorseTipiTextBox)
        akis_RierCikistltab.Controls.Add(cift)
        Me.FirmaAdiTextBox = New System.Windows.Forms.TextBox()
        Me.FirmaAdiTextBox.Name = "FirmaAdiTextBox"
        Me.FirmaAdiTextBox.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "FirmaAdiTextBox", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.FirmaAdiTextBox)
        akis_RierCikistltab.Controls.Add(cift)
        Me.SoforAdSoyadTextBox = New System.Windows.Forms.TextBox()
        Me.SoforAdSoyadTextBox.Name = "SoforAdSoyadTextBox"
        Me.SoforAdSoyadTextBox.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "SoforAdSoyadTextBox", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.SoforAdSoyadTextBox)
        akis_RierCikistltab.Controls.Add(cift)
        Me.NotTextBox = New System.Windows.Forms.TextBox()
        Me.NotTextBox.Name = "NotTextBox"
        Me.NotTextBox.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "NotTextBox", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.NotTextBox)
        akis_RierCikistltab.Controls.Add(cift)
        Me.AciklamaTextBox = New System.Windows.Forms.TextBox()
        Me.AciklamaTextBox.Name = "AciklamaTextBox"
        Me.AciklamaTextBox.ReadOnly = True
        cift = New System.Windows.Forms.FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        cift.Controls.Add(New System.Windows.Forms.Label With {.Text = "AciklamaTextBox", .AutoSize = True, .UseMnemonic = False})
        cift.Controls.Add(Me.AciklamaTextBox)
        akis_RierCikistltab.Controls.Add(cift)
        AddHandler Me.ButtonStart.Click, AddressOf Me.ButtonStart_Click
        AddHandler Me.ButtonClear.Click, AddressOf Me.ButtonClrScr_Click
        AddHandler Me.ButtonSonlandir.Click, AddressOf Me.ButtonSonlandir_Click
        AddHandler Me.ButtonDurak.Click, AddressOf Me.ButtonDurak_Click
        AddHandler Me.iceri_btn_yazi.Validated, AddressOf Me.AyNumarasiBelirle
        AddHandler Me.FiyatListesiKutu.Validated, AddressOf Me.FiyatListesiSec
        AddHandler Me.BtnPortAc.Click, AddressOf Me.BtnPortAc_Click
        AddHandler Me.DataGridView.CellClick, AddressOf Me.DataGridView_CellClick
        AddHandler Me.PortAcToolStripMenuItem.Click, AddressOf Me.PortAcToolStripMenuItem_Click
        AddHandler Me.EthernetPortToolStripMenuItem.Click, AddressOf Me.EthernetPortToolStripMenuItem_Click
        AddHandler Me.SeriPortToolStripMenuItem.Click, AddressOf Me.SeriPortToolStripMenuItem_Click
        AddHandler Me.EthernetSifreToolStripMenuItem.Click, AddressOf Me.EthernetSifreToolStripMenuItem_Click
        AddHandler Me.TahsilKapatToolStripMenuItem.Click, AddressOf Me.TahsilKapatToolStripMenuItem_Click
        AddHandler Me.TahsilSilToolStripMenuItem.Click, AddressOf Me.TahsilSilToolStripMenuItem_Click
        AddHandler Me.TahsilGirToolStripMenuItem.Click, AddressOf Me.TahsilGirToolStripMenuItem_Click
        AddHandler Me.UrunListesiToolStripMenuItem.Click, AddressOf Me.UrunListesiToolStripMenuItem_Click
        AddHandler Me.UrunKapatToolStripMenuItem.Click, AddressOf Me.UrunKapatToolStripMenuItem_Click
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Name = "AnaSayfa"
        Me.Text = "AnaSayfa"
        Me.ResumeLayout(False)
        ' YMB run, calibration, label printing and the analysis grid.
        Me.SuspendLayout()
        Dim sayfaYmb As New System.Windows.Forms.TabPage("YMB")
        Dim sayfaEtiket As New System.Windows.Forms.TabPage("Kalibrasyon / Analiz")
        Dim akis_sayfaYmb As New System.Windows.Forms.TableLayoutPanel()
        Dim akis_TpEtiket As New System.Windows.Forms.FlowLayoutPanel()
        Dim TpEtiket As New System.Windows.Forms.TabPage("Analiz")
        Me.cmdBaslat = New System.Windows.Forms.Button()
        Me.cmdDurdur = New System.Windows.Forms.Button()
        Me.chkOtoYMBfirin = New System.Windows.Forms.CheckBox()
        Me.chkOtoYMBAgirlik = New System.Windows.Forms.CheckBox()
        Me.txtOtoYMBAdet = New System.Windows.Forms.TextBox()
        Me.txtOtoYMBAgirlik = New System.Windows.Forms.TextBox()
        Me.txtSilmeSayisi = New System.Windows.Forms.TextBox()
        Me.txtKodSiraNo = New System.Windows.Forms.TextBox()
        Me.txtOtoYMBsure = New System.Windows.Forms.TextBox()
        Me.txtM1SetDeger = New System.Windows.Forms.TextBox()
        Me.txtM1Deger = New System.Windows.Forms.TextBox()
        Me.txtM1NetKg = New System.Windows.Forms.TextBox()
        Me.txtM2SetDeger = New System.Windows.Forms.TextBox()
        Me.txtM2Deger = New System.Windows.Forms.TextBox()
        Me.txtM2NetKg = New System.Windows.Forms.TextBox()
        Me.txtM3SetDeger = New System.Windows.Forms.TextBox()
        Me.txtM3Deger = New System.Windows.Forms.TextBox()
        Me.txtM3NetKg = New System.Windows.Forms.TextBox()
        Me.txtM4Deger = New System.Windows.Forms.TextBox()
        Me.txtM5Deger = New System.Windows.Forms.TextBox()
        Me.chkM1YonTers = New System.Windows.Forms.CheckBox()
        Me.chkM2YonTers = New System.Windows.Forms.CheckBox()
        Me.chkM3YonTers = New System.Windows.Forms.CheckBox()
        Me.chkM4YonTers = New System.Windows.Forms.CheckBox()
        Me.chkM5YonTers = New System.Windows.Forms.CheckBox()
        Me.pbYmb = New System.Windows.Forms.ProgressBar()
        Me.txtVeri = New System.Windows.Forms.TextBox()
        Me.txtSonDeger1 = New System.Windows.Forms.TextBox()
        Me.lblM1NetKg = New System.Windows.Forms.Label()
        Me.txtM1NetKgSonuc = New System.Windows.Forms.TextBox()
        Me.lblM1NetKgBirim = New System.Windows.Forms.Label()
        Me.tmrZamanAsimi = New System.Windows.Forms.Timer(Me.components)
        Me.tmrMot = New System.Windows.Forms.Timer(Me.components)
        Me.tmrKontrol = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSonuc = New System.Windows.Forms.Timer(Me.components)
        Me.Tabs = New System.Windows.Forms.TabControl()
        Me.TpAyar = New System.Windows.Forms.TabPage("Ayar")
        Me.GrpAna = New System.Windows.Forms.GroupBox()
        Me.TxtMMaksLimit = New System.Windows.Forms.TextBox()
        Me.L_SiraNo = New System.Windows.Forms.Label()
        Me.BtnCalibrasyonTest = New System.Windows.Forms.Button()
        Me.BtnEtiketBaskiSonlandir = New System.Windows.Forms.Button()
        Me.PgsAnaliz1 = New System.Windows.Forms.DataGridView()
        Me.BtnRefreshData = New System.Windows.Forms.Button()
        Me.BtnPrintPreview = New System.Windows.Forms.Button()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.DocToPrint = New System.Drawing.Printing.PrintDocument()
        Me.Previewer = New System.Windows.Forms.PrintPreviewDialog()
        Me.Tmr_CalibrasyonTestGoster = New System.Windows.Forms.Timer(Me.components)
        Me.Tmr_AnalizBitis = New System.Windows.Forms.Timer(Me.components)
        ' YMB run: a caption beside each box, two columns of pairs.
        sayfaYmb.Name = "sayfaYmb"
        Me.Table_Para.TabPages.Add(sayfaYmb)
        akis_sayfaYmb.Dock = System.Windows.Forms.DockStyle.Fill
        akis_sayfaYmb.AutoScroll = True
        akis_sayfaYmb.ColumnCount = 4
        sayfaYmb.Controls.Add(akis_sayfaYmb)
        Dim basliklar() As String = {"Adet", "Ağırlık", "Silme sayısı", "Kod sıra no", "Süre", "M1 set", "M1 değer", "M1 net kg",
            "M2 set", "M2 değer", "M2 net kg", "M3 set", "M3 değer", "M3 net kg", "M4 değer", "M5 değer", "Veri", "Sonuç"}
        Dim kutular() As System.Windows.Forms.TextBox = {Me.txtOtoYMBAdet, Me.txtOtoYMBAgirlik, Me.txtSilmeSayisi, Me.txtKodSiraNo, Me.txtOtoYMBsure,
            Me.txtM1SetDeger, Me.txtM1Deger, Me.txtM1NetKg, Me.txtM2SetDeger, Me.txtM2Deger, Me.txtM2NetKg,
            Me.txtM3SetDeger, Me.txtM3Deger, Me.txtM3NetKg, Me.txtM4Deger, Me.txtM5Deger, Me.txtVeri, Me.txtSonDeger1}
        For i As Integer = 0 To kutular.Length - 1
            akis_sayfaYmb.Controls.Add(New System.Windows.Forms.Label With {.Text = basliklar(i), .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left})
            akis_sayfaYmb.Controls.Add(kutular(i))
        Next
        Me.txtVeri.Name = "txtVeri"
        Me.txtVeri.Width = 200
        Me.txtSonDeger1.Name = "txtSonDeger1"
        Me.txtSonDeger1.Width = 200
        Me.lblM1NetKg.Name = "lblM1NetKg"
        Me.lblM1NetKg.Text = "M1 net kg sonuç"
        Me.lblM1NetKg.AutoSize = True
        akis_sayfaYmb.Controls.Add(Me.lblM1NetKg)
        Me.txtM1NetKgSonuc.Name = "txtM1NetKgSonuc"
        akis_sayfaYmb.Controls.Add(Me.txtM1NetKgSonuc)
        Me.lblM1NetKgBirim.Name = "lblM1NetKgBirim"
        Me.lblM1NetKgBirim.Text = "kg"
        Me.lblM1NetKgBirim.AutoSize = True
        Me.lblM1NetKgBirim.Visible = False
        akis_sayfaYmb.Controls.Add(Me.lblM1NetKgBirim)
        For Each kutu In New System.Windows.Forms.CheckBox() {Me.chkOtoYMBfirin, Me.chkOtoYMBAgirlik, Me.chkM1YonTers, Me.chkM2YonTers, Me.chkM3YonTers, Me.chkM4YonTers, Me.chkM5YonTers}
            kutu.AutoSize = True
            akis_sayfaYmb.Controls.Add(kutu)
        Next
        Me.chkOtoYMBfirin.Name = "chkOtoYMBfirin"
        Me.chkOtoYMBfirin.Text = "Fırın"
        Me.chkOtoYMBAgirlik.Name = "chkOtoYMBAgirlik"
        Me.chkOtoYMBAgirlik.Text = "Ağırlık"
        Me.chkM1YonTers.Name = "chkM1YonTers"
        Me.chkM1YonTers.Text = "M1 yön ters"
        Me.chkM2YonTers.Name = "chkM2YonTers"
        Me.chkM2YonTers.Text = "M2 yön ters"
        Me.chkM3YonTers.Name = "chkM3YonTers"
        Me.chkM3YonTers.Text = "M3 yön ters"
        Me.chkM4YonTers.Name = "chkM4YonTers"
        Me.chkM4YonTers.Text = "M4 yön ters"
        Me.chkM5YonTers.Name = "chkM5YonTers"
        Me.chkM5YonTers.Text = "M5 yön ters"
        Me.pbYmb.Name = "pbYmb"
        Me.pbYmb.Maximum = 380
        Me.pbYmb.Width = 200
        akis_sayfaYmb.Controls.Add(Me.pbYmb)
        Me.cmdBaslat.Name = "cmdBaslat"
        Me.cmdBaslat.Text = "Başlat"
        akis_sayfaYmb.Controls.Add(Me.cmdBaslat)
        Me.cmdDurdur.Name = "cmdDurdur"
        Me.cmdDurdur.Text = "Durdur"
        Me.cmdDurdur.Enabled = False
        akis_sayfaYmb.Controls.Add(Me.cmdDurdur)
        ' Calibration test, label printing end and the analysis grid.
        sayfaEtiket.Name = "sayfaEtiket"
        Me.Table_Para.TabPages.Add(sayfaEtiket)
        Me.Tabs.Name = "Tabs"
        Me.Tabs.Dock = System.Windows.Forms.DockStyle.Fill
        sayfaEtiket.Controls.Add(Me.Tabs)
        TpEtiket.Name = "TpEtiket"
        Me.Tabs.TabPages.Add(TpEtiket)
        Me.TpAyar.Name = "TpAyar"
        Me.Tabs.TabPages.Add(Me.TpAyar)
        akis_TpEtiket.Dock = System.Windows.Forms.DockStyle.Fill
        akis_TpEtiket.AutoScroll = True
        TpEtiket.Controls.Add(akis_TpEtiket)
        Me.L_SiraNo.Name = "L_SiraNo"
        Me.L_SiraNo.Text = "10"
        Me.L_SiraNo.AutoSize = True
        akis_TpEtiket.Controls.Add(Me.L_SiraNo)
        Me.BtnCalibrasyonTest.Name = "BtnCalibrasyonTest"
        Me.BtnCalibrasyonTest.Text = "Kalibrasyon testi"
        Me.BtnCalibrasyonTest.AutoSize = True
        akis_TpEtiket.Controls.Add(Me.BtnCalibrasyonTest)
        Me.BtnEtiketBaskiSonlandir.Name = "BtnEtiketBaskiSonlandir"
        Me.BtnEtiketBaskiSonlandir.Text = "Etiket baskısını sonlandır"
        Me.BtnEtiketBaskiSonlandir.AutoSize = True
        akis_TpEtiket.Controls.Add(Me.BtnEtiketBaskiSonlandir)
        Me.BtnRefreshData.Name = "BtnRefreshData"
        Me.BtnRefreshData.Text = "Yenile"
        akis_TpEtiket.Controls.Add(Me.BtnRefreshData)
        Me.BtnPrintPreview.Name = "BtnPrintPreview"
        Me.BtnPrintPreview.Text = "Önizleme"
        akis_TpEtiket.Controls.Add(Me.BtnPrintPreview)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Text = "Yazdır"
        akis_TpEtiket.Controls.Add(Me.BtnPrint)
        Me.PgsAnaliz1.Name = "PgsAnaliz1"
        Me.PgsAnaliz1.Size = New System.Drawing.Size(900, 450)
        akis_TpEtiket.SetFlowBreak(Me.BtnPrint, True)
        akis_TpEtiket.Controls.Add(Me.PgsAnaliz1)
        Me.GrpAna.Name = "GrpAna"
        Me.GrpAna.Text = "Ayar"
        Me.GrpAna.Size = New System.Drawing.Size(300, 80)
        Me.TpAyar.Controls.Add(Me.GrpAna)
        Me.TxtMMaksLimit.Name = "TxtMMaksLimit"
        Me.TxtMMaksLimit.Location = New System.Drawing.Point(10, 25)
        Me.TxtMMaksLimit.Width = 250
        Me.GrpAna.Controls.Add(Me.TxtMMaksLimit)
        Me.Previewer.Name = "Previewer"
        Me.Previewer.ClientSize = New System.Drawing.Size(900, 700)
        Me.Tmr_CalibrasyonTestGoster.Interval = 1000
        AddHandler Me.cmdBaslat.Click, AddressOf Me.cmdBaslat_Click
        AddHandler Me.chkOtoYMBfirin.CheckedChanged, AddressOf Me.chkOtoYMBfirin_CheckedChanged
        AddHandler Me.chkOtoYMBAgirlik.CheckedChanged, AddressOf Me.chkOtoYMBAgirlik_CheckedChanged
        AddHandler Me.TmrBekle.Tick, AddressOf Me.tmrbekle_Tick
        AddHandler Me.Tmr_CalibrasyonTestGoster.Tick, AddressOf Me.Tmr_CalibrasyonTestGoster_Tick
        AddHandler Me.BtnCalibrasyonTest.Click, AddressOf Me.BtnCalibrasyonTest_Click
        AddHandler Me.BtnEtiketBaskiSonlandir.Click, AddressOf Me.BtnEtiketBaskiSonlandir_Click
        AddHandler Me.DocToPrint.PrintPage, AddressOf Me.PrintToPrint
        AddHandler Me.BtnPrintPreview.Click, AddressOf Me.BtnPrintPreview_Click
        AddHandler Me.BtnPrint.Click, AddressOf Me.BtnPrint_Click
        AddHandler Me.BtnRefreshData.Click, AddressOf Me.BtnRefreshData_Click
        Me.ResumeLayout(False)
    End Sub
End Class
