' Shows a tree of the companies available to the logged-in user, each with its departments, and a
' text pane describing the selected node. LoadTreeView rebuilds the tree and stores each record's
' id in the node key as All_0, Company_<id> or Department_<id>. The AfterSelect handler parses
' those keys back into CompanyId and DepartmentId, and it loads details through the shared
' FentaTec.Masters instance. Selections after the first are reported to the host through the
' TreeSelected event.
Imports System.Data.SqlClient
Imports System.Data.DataSet
Public Class CompanyTree
    ''' <summary>
    ''' Holds the key of the last selected node. While it is empty, a selection only records the key
    ''' and raises no event.
    ''' </summary>
    Public selectedId As String = ""
    Public Delegate Sub OnClickHandler(ByVal selectedValue As String)
    Public Event TreeSelected As OnClickHandler
    Dim objMasters As New FentaTec.Masters
    Dim objDataSet As DataSet
    Public CompanyId As Integer = 0
    Public DepartmentId As Integer = 0
    Public LoggedInUserId As Integer = 0
    Public LoggedInUserPermissions As String
    Dim objUtilities As New Utilities

    Private Sub UserControl1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' LoadTreeView passes LoggedInUserId to GetCompanies, so the tree should be loaded after
        ' this copy has been made.
        LoggedInUserId = MainModule.LoggedInUserId
        LoggedInUserPermissions = MainModule.LoggedInUserPermissions
        ' Keeps the lower splitter pane 200 pixels tall, and the check keeps the distance positive
        ' on short controls. Resize repeats the same rule.
        If Me.Height > 200 Then
            SplitContainer1.SplitterDistance = Me.Height - 200
        End If
    End Sub
    Public Sub LoadTreeView(Optional ByVal SelectedNode As String = "")
        TreeView1.Nodes.Clear()
        Dim rootNode As TreeNode
        ' Key All_0 marks the root. Image index 0 is used for the root, 1 for companies and 2 for
        ' departments.
        rootNode = TreeView1.Nodes.Add("All_0", "Companies", 0)
        Dim objCompany As New FentaTec.DatabaseOp
        Dim dsCompanyList As New DataSet
        objMasters.GetCompanies(dsCompanyList, LoggedInUserId)


        For i = 0 To dsCompanyList.Tables(0).Rows.Count - 1

            Dim Node As TreeNode = rootNode.Nodes.Add("Company_" & dsCompanyList.Tables(0).Rows(i)("COMPANYID"), "Company: " & dsCompanyList.Tables(0).Rows(i)("COMPANYNAME"), 1)
            Dim dsDepartmentList As New DataSet
            objMasters.GetDepartments(CInt(dsCompanyList.Tables(0).Rows(i)("COMPANYID")), "", dsDepartmentList)
            For k = 0 To dsDepartmentList.Tables(0).Rows.Count - 1
                Node.Nodes.Add("Department_" & dsDepartmentList.Tables(0).Rows(k)("DEPARTMENTID"), "Dept: " & dsDepartmentList.Tables(0).Rows(k)("DEPARTMENTNAME"), 2)
            Next
        Next
        If SelectedNode <> "" Then
            Try
                ' Find returns an empty array when no key matches, so indexing it throws. The
                ' catch then leaves the current selection unchanged.
                TreeView1.SelectedNode = TreeView1.Nodes.Find(SelectedNode, True)(0)
            Catch ex As Exception
            End Try
            TreeView1.Select()
        End If
        TreeView1.ExpandAll()
    End Sub


    Private Sub UserControl1_Resize(sender As Object, e As System.EventArgs) Handles MyBase.Resize
        If Me.Height > 200 Then
            SplitContainer1.SplitterDistance = Me.Height - 200
        End If
    End Sub

    Private Sub TreeView1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        If TreeView1.SelectedNode.Name.Contains("All_") Then
            CompanyId = 0
            DepartmentId = 0
        ElseIf TreeView1.SelectedNode.Name.Contains("Company_") Then
            CompanyId = CType(TreeView1.SelectedNode.Name.Replace("Company_", ""), Integer)
            DepartmentId = 0
        Else
            DepartmentId = CType(TreeView1.SelectedNode.Name.Replace("Department_", ""), Integer)
            CompanyId = CType(TreeView1.SelectedNode.Parent.Name.Replace("Company_", ""), Integer)
        End If

        Dim db As New FentaTec.DatabaseOp
        Dim dsd As New DataSet
        ' The root branch below adds nothing, so selecting the root leaves only this heading.
        txtDescription.Text = "Description:" & vbCrLf & vbCrLf


        If TreeView1.SelectedNode.Name.Contains("All_") Then

        ElseIf TreeView1.SelectedNode.Name.Contains("Company_") Then
            objMasters.GetCompanyDetails(CType(TreeView1.SelectedNode.Name.Replace("Company_", ""), Integer), dsd)
            txtDescription.Text = "Company Name: " & dsd.Tables(0).Rows(0)("CompanyName") & vbCrLf & vbCrLf & "Description: " & vbCrLf & vbCrLf & dsd.Tables(0).Rows(0)("Description")
        Else
            objMasters.GetDepartmentDetails(CType(TreeView1.SelectedNode.Name.Replace("Department_", ""), Integer), dsd)
            txtDescription.Text = "Department Name: " & dsd.Tables(0).Rows(0)("DepartmentName") & vbCrLf & "Code: " & dsd.Tables(0).Rows(0)("Code") & vbCrLf & "Sort Order: " & dsd.Tables(0).Rows(0)("Grade") & vbCrLf & vbCrLf & "Description: " & vbCrLf & vbCrLf & dsd.Tables(0).Rows(0)("Description")

        End If

        ' The first selection only stores the key. Later selections raise TreeSelected with the
        ' key and the label, for example "Department_7: Dept: Sales".
        If selectedId <> "" Then
            selectedId = TreeView1.SelectedNode.Name
            RaiseEvent TreeSelected(selectedId + ": " + TreeView1.SelectedNode.Text)
        Else
            selectedId = TreeView1.SelectedNode.Name
        End If

    End Sub


End Class
