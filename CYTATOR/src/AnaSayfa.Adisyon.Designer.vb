Partial NotInheritable Class AnaSayfa
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbp_Firma_Adi As System.Windows.Forms.Label
    Private WithEvents dg_Sanal_POS As System.Windows.Forms.DataGridView
    Friend WithEvents p_ustbilgi As System.Windows.Forms.Panel
    Friend WithEvents btn_Fatura_Kes As System.Windows.Forms.Button
    Friend WithEvents btn_Adisyon As System.Windows.Forms.Button
    Friend WithEvents lbl_version As System.Windows.Forms.Label
    Friend WithEvents lbl_yetkili_adi_soyadi As System.Windows.Forms.Label
    Friend WithEvents txt_Masa As System.Windows.Forms.TextBox
    Friend WithEvents txt_Urun_adi As System.Windows.Forms.TextBox
    Friend WithEvents btn_Siparis_iptal As System.Windows.Forms.Button
    Friend WithEvents lbl_Masa As System.Windows.Forms.Label
    Friend WithEvents Mus_Tip_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents txt_Adet As System.Windows.Forms.TextBox
    Friend WithEvents txt_Barkod As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Barkod As System.Windows.Forms.Label
    Friend WithEvents btn_Urun_Ekle As System.Windows.Forms.Button
    Friend WithEvents Veri As System.Windows.Forms.TabPage
    Friend WithEvents Timer_Fatura_Bilgisi As System.Windows.Forms.Timer
    Friend WithEvents Timer_Tepsi_Al As System.Windows.Forms.Timer
    Friend WithEvents btn_Urun_Iptal As System.Windows.Forms.Button
    Friend WithEvents Barkod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents urun_adi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Adet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fiyat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tutar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StokId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kdv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Departman As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Timer_Mesaj As System.Windows.Forms.Timer
    Friend WithEvents btn_Garson_Sec As System.Windows.Forms.Button
    Friend WithEvents lbl_Garson As System.Windows.Forms.Label
    Friend WithEvents txt_Garson As System.Windows.Forms.TextBox
    Friend WithEvents btn_Kapat As System.Windows.Forms.Button
End Class
