' Declares the fields of the main WinForms form. It holds controls kept WithEvents so that
' handlers can attach through Handles clauses. It also keeps six Windows Forms timers,
' string-array buffers and Boolean flags for the modem exchange, a DataGridView printer helper,
' and Ansi P/Invoke declarations into GDI32 for device contexts and bit-block transfers. The class
' is Partial and NotInheritable, so it merges with the other declarations of AnaSayfa and cannot
' be subclassed. The Imports make sockets, cryptography, threading, the ComponentOne list, grid,
' report and Excel namespaces, interop and OleDb usable without qualification across this partial
' declaration.
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Threading
Imports C1.Win.C1List
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Report
Imports C1.C1Excel
Imports System.Runtime.InteropServices
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class AnaSayfa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This is the standard designer container for non-visual components; whatever is added to it
    ''' is disposed together with it when the form disposes the container.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Every control field below is WithEvents, so any method with a matching Handles clause is
    ''' wired automatically, and assigning a new instance to a field moves those handlers to the new
    ''' object.
    ''' </summary>
    Friend WithEvents TabMenu As System.Windows.Forms.TabControl
    Friend WithEvents Modem1 As System.Windows.Forms.TabPage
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
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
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
    ''' <summary>
    ''' This and ModemPort are separate combo boxes, so the device link and the modem link can each
    ''' be set to their own port selection.
    ''' </summary>
    Friend WithEvents PortNoSecim As System.Windows.Forms.ComboBox
    Friend WithEvents DosyaAc As System.Windows.Forms.Button
    Friend WithEvents Yardim As System.Windows.Forms.Button
    Friend WithEvents Sifregir As System.Windows.Forms.Button
    Friend WithEvents Yukle As System.Windows.Forms.Button
    Friend WithEvents Sifrelbl As System.Windows.Forms.Label
    Friend WithEvents Sifre As System.Windows.Forms.TextBox
    Friend WithEvents BilgiYukle As System.Windows.Forms.Button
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
    Friend WithEvents PilVoltaj As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    ''' <summary>
    ''' PilDurumu and HafizaDurum are ProgressBars, so any value written to them must lie between
    ''' their Minimum and Maximum or the assignment throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents PilDurumu As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents HafizaDurum As System.Windows.Forms.ProgressBar
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents HDeger As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents AktarDurdur As System.Windows.Forms.Button
    Friend WithEvents Blok As System.Windows.Forms.Label
    Friend WithEvents Mesaj As System.Windows.Forms.Label
    Friend WithEvents TxtDosyaAdi As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Veribar, like BaglanBar further down, is a ProgressBar bound by the same Minimum/Maximum
    ''' rule, so progress values must be clamped before they are assigned.
    ''' </summary>
    Friend WithEvents Veribar As System.Windows.Forms.ProgressBar
    Friend WithEvents VeriOku As System.Windows.Forms.Button
    ''' <summary>
    ''' Gonder is a System.Windows.Forms.Timer, so its Tick runs on the UI thread and may touch
    ''' controls directly. The same holds for DataAktar, ModemBaglan, Timer2, Modemara and
    ''' Modemtimeout, which all share one message loop, so a slow Tick handler delays the others and
    ''' the whole UI.
    ''' </summary>
    Friend WithEvents Gonder As System.Windows.Forms.Timer
    ''' <summary>
    ''' An ErrorProvider shows an error icon with a tooltip beside the control passed to SetError,
    ''' and clearing that control's text with an empty message removes the icon.
    ''' </summary>
    Friend WithEvents HataMesaj As System.Windows.Forms.ErrorProvider
    Friend WithEvents GsmDurum As System.Windows.Forms.TextBox
    Friend WithEvents Onizleme As System.Windows.Forms.Button
    Friend WithEvents Yazdir As System.Windows.Forms.Button
    Friend WithEvents listesil As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' GSMListe is a DataGridView whose ten text columns are the C1 to C10 fields declared below.
    ''' </summary>
    Friend WithEvents GSMListe As System.Windows.Forms.DataGridView
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents IletisimSon As System.Windows.Forms.Button
    Friend WithEvents IstasyonBaglan As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GSMistadi As System.Windows.Forms.TextBox
    Friend WithEvents TelNo As System.Windows.Forms.TextBox
    Friend WithEvents ModemBag As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents ModemPort As System.Windows.Forms.ComboBox
    Friend WithEvents DataAktar As System.Windows.Forms.Timer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PinKod As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents PinButon As System.Windows.Forms.Button
    Friend WithEvents AnaMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents ModemBaglan As System.Windows.Forms.Timer
    Friend WithEvents Gsmson As System.Windows.Forms.Button
    ''' <summary>
    ''' Inside this class the unqualified name C1 binds to this column field before the imported C1
    ''' root namespace. A fully qualified ComponentOne type written here therefore has to start with
    ''' Global.C1 to resolve.
    ''' </summary>
    Friend WithEvents C1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Reset As System.Windows.Forms.Button
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents ResSifre As System.Windows.Forms.TextBox
    Friend WithEvents Reset2 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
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
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents GPRSCek As System.Windows.Forms.CheckBox
    Friend WithEvents GSMCek As System.Windows.Forms.CheckBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents PCIPno2 As System.Windows.Forms.TextBox
    Friend WithEvents Pcipcek2 As System.Windows.Forms.CheckBox
    Friend WithEvents PCipcek1 As System.Windows.Forms.CheckBox
    Friend WithEvents DurumLab As System.Windows.Forms.Label
    Friend WithEvents DurumZaman As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents BaglanBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Modemara As System.Windows.Forms.Timer
    Friend WithEvents GelenBilgi As System.Windows.Forms.TextBox
    Friend WithEvents Modemtimeout As System.Windows.Forms.Timer
    Friend WithEvents ModemZaman As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents ZamanAralik As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A PrintPreviewDialog only displays what its Document property supplies, so a PrintDocument
    ''' has to be assigned before ShowDialog is called.
    ''' </summary>
    Friend WithEvents Previewer As System.Windows.Forms.PrintPreviewDialog

    ''' <summary>
    ''' An XElement from LINQ to XML; it stays Nothing until something assigns it, so reading it
    ''' earlier raises NullReferenceException.
    ''' </summary>
    Dim dilbellek As XElement
    Dim dilsecim As DilSecimi
    Dim tus As Integer

    ''' <summary>
    ''' Both names in this one statement are declared String(), and both start as Nothing. Because
    ''' they are Friend, other code in the assembly can read or replace the arrays as well.
    ''' </summary>
    Friend ModemRxBuffer1, ModemRxBuffer As String()
    ''' <summary>
    ''' A String rather than a Boolean, so any test of this flag compares text; it starts as Nothing
    ''' until the loading code sets it.
    ''' </summary>
    Dim FormYuklendiMi As String      'formu yuklenirken diger forma yada formlara ulasmamak icin.
    Dim ByteDeger As Integer
    Dim H1 As Integer
    ''' <summary>
    ''' DataString, TimeOutCevap and OlayOkunacakmi are plain Booleans that start False; they hold
    ''' state between timer ticks and the exchange steps.
    ''' </summary>
    Dim DataString As Boolean
    Dim TimeOutCevap As Boolean
    Dim OlayOkunacakmi As Boolean
    ''' <summary>
    ''' VeriBilgi and NQ_String are arrays that are not sized here, so they remain Nothing until
    ''' assigned.
    ''' </summary>
    Dim VeriBilgi As String()
    Dim NQ_String As String()
    Dim gelenIP As String
    Dim Gsonuc As String
    Dim bolum As Integer
    Dim responce As String
    Dim kaynakMetni As String
    Dim Gelen_Veri As String
    Dim Gelen_Data As String
    ''' <summary>
    ''' The field carries the same name as its type. Where an expression is expected in this class,
    ''' the identifier means the field, which is Nothing until a cDataGridViewPrinter instance is
    ''' created and assigned.
    ''' </summary>
    Private cDataGridViewPrinter As cDataGridViewPrinter
    Dim DurumTimerDurdur As Boolean

    ''' <summary>
    ''' Declare Ansi marshals the String arguments as ANSI, matching the CreateDCA entry point named
    ''' in Alias. Every GDI handle in these declarations is carried as an Integer.
    ''' </summary>
    Private Declare Ansi Function CreateDC Lib "gdi32" Alias "CreateDCA" (ByVal lpDriverName As String, ByVal lpDeviceName As String, ByVal lpOutput As String, ByVal lpInitData As String) As Integer
    ''' <summary>
    ''' The usual GDI capture order is: CreateDC for the source, CreateCompatibleDC for a memory DC,
    ''' CreateCompatibleBitmap sized to the area, SelectObject of the bitmap into the memory DC,
    ''' then BitBlt. Copying into the memory DC does nothing useful until the bitmap is selected
    ''' into it.
    ''' </summary>
    Private Declare Ansi Function CreateCompatibleDC Lib "GDI32" (ByVal hDC As Integer) As Integer
    Private Declare Ansi Function CreateCompatibleBitmap Lib "GDI32" (ByVal hDC As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer) As Integer
    ''' <summary>
    ''' Returns the capability picked by nIndex for the given DC, such as its pixel width or height,
    ''' which can size the compatible bitmap.
    ''' </summary>
    Private Declare Ansi Function GetDeviceCaps Lib "gdi32" (ByVal hdc As Integer, ByVal nIndex As Integer) As Integer
    ''' <summary>
    ''' SelectObject returns the previously selected object, which should be kept and selected back
    ''' before the bitmap is deleted, because GDI does not delete an object that is still selected
    ''' into a DC.
    ''' </summary>
    Private Declare Ansi Function SelectObject Lib "GDI32" (ByVal hDC As Integer, ByVal hObject As Integer) As Integer
    ''' <summary>
    ''' GDI's BitBlt takes the destination DC first and the source DC sixth, and arguments are
    ''' marshalled by position. Callers must therefore pass the target first, whatever these
    ''' parameter names say, while op supplies the raster-operation code.
    ''' </summary>
    Private Declare Ansi Function BitBlt Lib "GDI32" (ByVal srchDC As Integer, ByVal srcX As Integer, ByVal srcY As Integer, ByVal srcW As Integer, ByVal srcH As Integer, ByVal desthDC As Integer, ByVal destX As Integer, ByVal destY As Integer, ByVal op As Integer) As Integer
    ''' <summary>
    ''' DeleteDC releases DCs that came from CreateDC or CreateCompatibleDC, and it should run only
    ''' after the original object has been selected back in.
    ''' </summary>
    Private Declare Ansi Function DeleteDC Lib "GDI32" (ByVal hDC As Integer) As Integer
    ''' <summary>
    ''' DeleteObject frees the compatible bitmap once it is no longer selected into any DC;
    ''' otherwise each capture leaks one GDI object.
    ''' </summary>
    Private Declare Ansi Function DeleteObject Lib "GDI32" (ByVal hObj As Integer) As Integer

End Class
