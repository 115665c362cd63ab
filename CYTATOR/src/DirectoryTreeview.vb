Imports System.IO

Public NotInheritable Class DirectoryTreeview
    Inherits TreeView

    Public Sub New()
        Me.Nodes.Clear()

        For Each device As String In FileSystemHelper.GetDriveList()
            'add a root node for the drive
            Dim rootNode As New TreeNode(device)
            Dim i As Integer = Me.Nodes.Add(rootNode)
            PopulateNode(rootNode)
        Next

    End Sub

    Public Event DirectorySelected(ByVal directory As String)

    Private Sub PopulateNode(ByVal parentNode As TreeNode)

        ' FullPath joins node texts from the drive root down with PathSeparator.
        Dim directory As New DirectoryInfo(parentNode.FullPath)

        ' A drive that is not ready, or a folder that cannot be read or is gone, is left empty.
        Try
            For Each subDirectory As DirectoryInfo In directory.GetDirectories()
                'add this information to the child node
                Dim subChildNode As New TreeNode(subDirectory.Name)
                Dim i As Integer = parentNode.Nodes.Add(subChildNode)

                ' The placeholder child gives the folder an expand glyph before its subfolders are
                ' read; OnBeforeExpand swaps it for the real list.
                Dim n As TreeNode = subChildNode.Nodes.Add("Loading...")
            Next
        Catch ex As UnauthorizedAccessException
        Catch ex As IOException
        End Try
    End Sub

    Protected Overrides Sub OnBeforeExpand(ByVal e As TreeViewCancelEventArgs)
        MyBase.OnBeforeExpand(e)

        'find the child node that represents the ... node
        If e.Node.Nodes(0).Text = "Loading..." Then
            e.Node.Nodes.Clear()
            PopulateNode(e.Node)
        End If

    End Sub

    Protected Overrides Sub OnAfterSelect(ByVal e As TreeViewEventArgs)
        MyBase.OnAfterSelect(e)

        RaiseEvent DirectorySelected(e.Node.FullPath)
    End Sub


End Class
