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
End Class
