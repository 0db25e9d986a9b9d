' Lists the files in the DataSources\Library folder beside the application as tree nodes, and
' shows the web browser for the first node or the selected file in the PDF viewer for any other.
Imports DevComponents.DotNetBar
Public Class TalnoDorLibrary

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        If TreeView1.SelectedNode.Index = 0 Then
            WebBrowser1.Visible = True
            AxAcroPDF1.Visible = False
        Else
            WebBrowser1.Visible = False
            AxAcroPDF1.Visible = True
            ' The node's Name holds the full file path set at load, so it serves directly as the
            ' viewer's source.
            AxAcroPDF1.src = TreeView1.SelectedNode.Name
        End If
    End Sub

    Private Sub Library_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' If the folder is missing or unreadable, the error is swallowed and the tree stays empty.
        Try
            Dim fr As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath & "\DataSources\Library")
            For i As Integer = 0 To fr.Count - 1
                ' The node key is the full path and the visible text is only the file name.
                TreeView1.Nodes.Add(fr.Item(i), My.Computer.FileSystem.GetName(fr.Item(i)))
            Next
        Catch ex As Exception

        End Try
    End Sub
End Class
