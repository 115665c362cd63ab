Partial Public NotInheritable Class Excell
 
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field here is Friend WithEvents, so other code in the same assembly can reach these
    ''' controls. Any method with a Handles clause on one of them is attached when the field is
    ''' assigned. Assigning a different instance moves those handlers from the old object to the new
    ''' one, and while a field is Nothing no handler runs.
    ''' </summary>
    Friend WithEvents C1TextBox1 As C1.Win.C1Input.C1TextBox
    Friend WithEvents C1Button1 As C1.Win.C1Input.C1Button
    Friend WithEvents C1Label2 As C1.Win.C1Input.C1Label
    Friend WithEvents C1Button2 As C1.Win.C1Input.C1Button
    Friend WithEvents C1TextBox2 As C1.Win.C1Input.C1TextBox
    ''' <summary>
    ''' C1Combo1 and C1Combo2 come from the C1List library, not from C1Input like the text boxes,
    ''' buttons and labels around them, so their members and events follow that library.
    ''' </summary>
    Friend WithEvents C1Combo1 As C1.Win.C1List.C1Combo
    Friend WithEvents C1Label3 As C1.Win.C1Input.C1Label
    Friend WithEvents C1Label4 As C1.Win.C1Input.C1Label
    Friend WithEvents C1Button3 As C1.Win.C1Input.C1Button
    Friend WithEvents C1Label5 As C1.Win.C1Input.C1Label
    Friend WithEvents C1Combo2 As C1.Win.C1List.C1Combo
    Friend WithEvents C1FlexGrid1 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FlexGrid2 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1Button4 As C1.Win.C1Input.C1Button
    Friend WithEvents C1InputPanel1 As C1.Win.C1InputPanel.C1InputPanel
    ''' <summary>
    ''' These input panel items are declared WithEvents like full controls, so Handles clauses can
    ''' bind to their events in the same way.
    ''' </summary>
    Friend WithEvents InputGroupHeader1 As C1.Win.C1InputPanel.InputGroupHeader
    Friend WithEvents InputRadioButton1 As C1.Win.C1InputPanel.InputRadioButton
    Friend WithEvents InputRadioButton2 As C1.Win.C1InputPanel.InputRadioButton
    Friend WithEvents InputGroupHeader2 As C1.Win.C1InputPanel.InputGroupHeader
    Friend WithEvents InputCheckBox1 As C1.Win.C1InputPanel.InputCheckBox
    Friend WithEvents C1InputPanel2 As C1.Win.C1InputPanel.C1InputPanel
    Friend WithEvents InputLabel1 As C1.Win.C1InputPanel.InputLabel
    Friend WithEvents InputLabel2 As C1.Win.C1InputPanel.InputLabel
    Friend WithEvents InputProgressBar1 As C1.Win.C1InputPanel.InputProgressBar
    Friend WithEvents InputProgressBar2 As C1.Win.C1InputPanel.InputProgressBar
    Friend WithEvents C1InputPanel3 As C1.Win.C1InputPanel.C1InputPanel
    Friend WithEvents InputGroupHeader3 As C1.Win.C1InputPanel.InputGroupHeader
    Friend WithEvents InputRadioButton3 As C1.Win.C1InputPanel.InputRadioButton
    Friend WithEvents InputRadioButton4 As C1.Win.C1InputPanel.InputRadioButton
    Friend WithEvents C1Button5 As C1.Win.C1Input.C1Button
    ''' <summary>
    ''' C1Chart1 is the only chart field in the class.
    ''' </summary>
    Friend WithEvents C1Chart1 As C1.Win.C1Chart.C1Chart
    Friend WithEvents C1Button6 As C1.Win.C1Input.C1Button
    ''' <summary>
    ''' Private, unlike the Friend controls above, so code outside this class cannot reach the tree.
    ''' It keeps WithEvents so any Handles clauses for it stay bound.
    ''' </summary>
    Private WithEvents DirectoryTreeview1 As DirectoryTreeview
End Class
