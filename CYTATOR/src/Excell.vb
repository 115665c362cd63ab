' Defines the designer-generated part of a Windows form built from C1 input, grid, combo, input
' panel and chart controls, plus form-level state. The constructor builds the controls, then loads
' four XML documents from folders under the program directory into fields. Two threads are created
' along with the form, but nothing in this code starts them. Dispose releases the designer's
' component container before base disposal.
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid.Util
Imports System.Threading
Imports System.Xml.Linq
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Excell
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes base disposal run even if disposing the component container
        ' throws.
        Try
            ' When disposing is False (finalizer path), managed components are left alone and only
            ' the base class cleans up.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Exc_Lbl1 As C1.Win.C1Input.C1Label
    Friend WithEvents Exc_Load1 As C1.Win.C1Input.C1TextBox
    Friend WithEvents Exc_Btn1 As C1.Win.C1Input.C1Button
    Friend WithEvents Exc_Lbl2 As C1.Win.C1Input.C1Label
    Friend WithEvents Exc_Btn2 As C1.Win.C1Input.C1Button
    Friend WithEvents Exc_Load2 As C1.Win.C1Input.C1TextBox
    ''' <summary>
    ''' Set in New from Dil.xml; Friend so other code in the assembly can read it.
    ''' </summary>
    Friend Lang As XElement
    Friend WithEvents C1Label1 As C1.Win.C1Input.C1Label
    Friend WithEvents Exc_Lbl3 As C1.Win.C1Input.C1Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Exc_Btn5 As C1.Win.C1Input.C1Button
    Friend WithEvents Exc_Lbl4 As C1.Win.C1Input.C1Label
    Friend WithEvents Exc_Cmb1 As C1.Win.C1List.C1Combo
    Friend WithEvents Exc_Flx As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Exc_SFlx As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Exc_Btn6 As C1.Win.C1Input.C1Button
    Friend WithEvents Exc_Inputpanel As C1.Win.C1InputPanel.C1InputPanel
    Friend WithEvents Exc_RadioHead As C1.Win.C1InputPanel.InputGroupHeader
    Friend WithEvents Exc_Radio1 As C1.Win.C1InputPanel.InputRadioButton
    Friend WithEvents Exc_Radio2 As C1.Win.C1InputPanel.InputRadioButton
    Friend WithEvents Exc_CheckHead As C1.Win.C1InputPanel.InputGroupHeader
    Friend WithEvents Exc_Check As C1.Win.C1InputPanel.InputCheckBox
    Friend WithEvents Exc_Inputpanel2 As C1.Win.C1InputPanel.C1InputPanel
    Friend WithEvents Exc_Lbl5 As C1.Win.C1InputPanel.InputLabel
    Friend WithEvents Exc_Lbl6 As C1.Win.C1InputPanel.InputLabel
    Friend WithEvents Exc_Progb1 As C1.Win.C1InputPanel.InputProgressBar
    Friend WithEvents Exc_Progb2 As C1.Win.C1InputPanel.InputProgressBar
    Friend WithEvents Exc_Inputpanel3 As C1.Win.C1InputPanel.C1InputPanel
    Friend WithEvents Exc_GrphHead As C1.Win.C1InputPanel.InputGroupHeader
    Friend WithEvents Exc_Radio3 As C1.Win.C1InputPanel.InputRadioButton
    Friend WithEvents Exc_Radio4 As C1.Win.C1InputPanel.InputRadioButton
    Friend WithEvents Exc_Preview As C1.Win.C1Input.C1Button
    Friend WithEvents Exc_ChartSmp As C1.Win.C1Chart.C1Chart
    Friend WithEvents PalBasic1 As palBasic
    Friend WithEvents Exc_Btn3 As C1.Win.C1Input.C1Button

    Dim xmlTVDoc As XElement 'xml document
    Dim xmlMAGDoc As XElement 'xml document
    ''' <summary>
    ''' VB array bounds are inclusive, so New Single(11) gives 12 slots, indices 0 to 11, one per
    ''' month.
    ''' </summary>
    Dim maxallot() As Single = New Single(11) {} 'max values of Alloted Qty for 12 months
    Dim maxOOrNTD() As Decimal = New Decimal(11) {} 'max values of OO/NTD Qty for 12 months
    ''' <summary>
    ''' Field initializers run before the constructor body, so both threads exist as soon as the
    ''' form is built. A Thread can be started only once, so running Insertingdata or InsertingOO
    ''' again needs a fresh Thread.
    ''' </summary>
    Dim InsertText As Thread = New Thread(AddressOf Insertingdata)
    Dim mythread2 As System.Threading.Thread = New System.Threading.Thread(AddressOf InsertingOO) 'thread for oo
    ''' <summary>
    ''' WithEvents lets Handles clauses receive this tree view's events, and assigning a new
    ''' instance moves those handlers to it.
    ''' </summary>
    Dim WithEvents tvw As DirectoryTreeview
    Dim o_filename As String
    Dim V_AFName As String
    Dim V_PFNum As String
    Dim V_NFName As String
    Dim V_DNumber As String
    Dim V_AFFlow As String

    Public Sub New()
        InitializeComponent()
        ' The documents the template, report and chart jobs read, from files beside the program.
        Lang = XElement.Load(My.Application.Info.DirectoryPath & "\Dil.xml")
        ' XElement.Load throws if a file is missing or malformed, so the form cannot be
        ' constructed without all four files.
        xmlLang = XElement.Load(My.Application.Info.DirectoryPath & "\XML\RaporDil.xml")
        xmlParameter = XElement.Load(My.Application.Info.DirectoryPath & "\XML\Hesaplar.xml")
        PLSheet = XElement.Load(My.Application.Info.DirectoryPath & "\XML\Grafik.xml")
        ' XElement is a reference type, so SheetLayout and PLSheet point to the same document, and
        ' an edit through either is seen by both.
        SheetLayout = PLSheet
    End Sub
End Class
