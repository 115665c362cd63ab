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
    Friend WithEvents TxtDosyaAdi As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents PilVoltaj As System.Windows.Forms.Label
    Friend WithEvents Blok As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents PilDurumu As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Veribar As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents HafizaDurum As System.Windows.Forms.ProgressBar
    Friend WithEvents VeriOku As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents AsiriYagis As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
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
    Friend WithEvents TabMenu As System.Windows.Forms.TabControl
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Tipi As System.Windows.Forms.Label
    Friend WithEvents SeriNo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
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
    Friend WithEvents MyPrintDocument As System.Drawing.Printing.PrintDocument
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

    ''' <summary>
    ''' Dim at class level declares Private fields, visible only inside this class and its other
    ''' partial files.
    ''' </summary>
    Dim xml As XElement
    Dim dil As DilSecimi

    'SOCKETLER
    Friend client As Socket
    ''' <summary>
    ''' The socket and its host entry, address and endpoint are Friend, so any code in the assembly
    ''' can read or replace them while a transfer is running.
    ''' </summary>
    Friend ipH As IPHostEntry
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
    Public cap As System.Threading.Thread
    Public Data As String

End Class
