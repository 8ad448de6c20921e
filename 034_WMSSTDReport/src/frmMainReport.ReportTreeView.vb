' Builds the report-selection side of the report form. It lays out a tree on the left and, on the
' right, a button strip above a Crystal Reports viewer, then fills the tree from an XML report
' configuration and routes double-clicks on its entries. LoadTreeView adds a top-level node for
' each Report element and a child node for each of its Sub_Report rows, storing the report name in
' the child's Tag. It then hooks AnyTree_DoubleClick on every TreeView among the form's controls.
' A double-click on a child sets _Report_Name and _Report_Master and calls LoadControl, while a
' double-click on a group node clears both panes and resets that state.
' InitializeComponent_Control creates the split containers and tree that the other methods use, so
' it has to run before them.
Imports System.Data.SqlClient
Imports WMS_STD_Master_Datalayer.Class_Log_Operation_Detail
Imports WMS_STD_Master_Datalayer.Class_Log_Operation

Imports WMS_STD_Master_Datalayer.Class_Support_User
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Xml
Imports System.Xml.XPath
Imports System.Data

Partial Public Class frmMainReport
    Inherits System.Windows.Forms.Form

#Region "Form Member"

#End Region


#Region "InitializeComponent "
    Private Sub InitializeComponent_Control()

        Try
            Me.SplitContainer1 = New System.Windows.Forms.SplitContainer


            Me.TreeView1 = New System.Windows.Forms.TreeView


            Me.SplitContainer2 = New System.Windows.Forms.SplitContainer


            Me.SplitContainer1.Panel1.SuspendLayout()
            Me.SplitContainer1.Panel2.SuspendLayout()
            Me.SplitContainer1.SuspendLayout()
            Me.SplitContainer2.Panel1.SuspendLayout()
            Me.SplitContainer2.Panel2.SuspendLayout()
            Me.SplitContainer2.SuspendLayout()
            Me.SuspendLayout()
            '
            'SplitContainer1
            '
            Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
            Me.SplitContainer1.Name = "SplitContainer1"
            '
            'SplitContainer1.Panel1
            '
            Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView1)
            '
            'SplitContainer1.Panel2
            '
            Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
            Me.SplitContainer1.Size = New System.Drawing.Size(1004, 746)
            Me.SplitContainer1.SplitterDistance = 200
            Me.SplitContainer1.TabIndex = 0
            '
            'TreeView1
            '
            Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TreeView1.Location = New System.Drawing.Point(0, 0)
            Me.TreeView1.Name = "TreeView1"
            Me.TreeView1.Size = New System.Drawing.Size(250, 746)
            Me.TreeView1.TabIndex = 0
            '
            'SplitContainer2
            '
            Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
            Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
            Me.SplitContainer2.Name = "SplitContainer2"
            Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
            '
            'SplitContainer2
            '
            Me.SplitContainer2.Size = New System.Drawing.Size(798, 746)
            Me.SplitContainer2.SplitterDistance = 25
            Me.SplitContainer2.TabIndex = 0
            '
            'frmMainReport
            '
            Me.Controls.Add(Me.SplitContainer1)
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
            Me.SplitContainer1.Panel1.ResumeLayout(False)
            Me.SplitContainer1.Panel2.ResumeLayout(False)
            Me.SplitContainer1.ResumeLayout(False)
            Me.SplitContainer2.Panel1.ResumeLayout(False)
            Me.SplitContainer2.Panel2.ResumeLayout(False)
            Me.SplitContainer2.ResumeLayout(False)
            Me.ResumeLayout(False)

        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    Private Sub InitializeComponent_ButtomPrint()
        Try
            SplitContainer2.Panel1.Controls.Clear()
            Me.CrystalReportViewer1.ReportSource = Nothing
            Me.CrystalReportViewer1.ActiveViewIndex = -1
            Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CrystalReportViewer1.Location = New System.Drawing.Point(0, 50)
            Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
            Me.CrystalReportViewer1.SelectionFormula = ""
            Me.CrystalReportViewer1.Size = New System.Drawing.Size(1200, 694)
            Me.CrystalReportViewer1.TabIndex = 0
            Me.CrystalReportViewer1.ViewTimeSelectionFormula = ""
            SplitContainer2.Panel2.Controls.Add(Me.CrystalReportViewer1)
            SplitContainer2.SplitterDistance = 0

            Me.btnPrintReport = New System.Windows.Forms.Button
            SplitContainer2.Panel1.Controls.Add(btnPrintReport)
            SplitContainer2.Panel1.Controls.Add(btnPrintReport_FullScreen)
            '
            'btnPrintReport
            '
            Me.btnPrintReport.Location = New System.Drawing.Point(3, 4)
            Me.btnPrintReport.Name = "btnPrintReport"
            Me.btnPrintReport.Size = New System.Drawing.Size(103, 42)
            Me.btnPrintReport.TabIndex = 0
            Me.btnPrintReport.Text = "Preview"
            Me.btnPrintReport.TextAlign = System.Drawing.ContentAlignment.MiddleRight

            Me.btnPrintReport.UseVisualStyleBackColor = True

            btnPrintReport.Image = My.Resources.ยืนยันรายการ
            btnPrintReport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'btnPrintReport_FullScreen
            '
            Me.btnPrintReport_FullScreen.Location = New System.Drawing.Point(128, 4)
            Me.btnPrintReport_FullScreen.Name = "btnPrintReport_FullScreen"
            Me.btnPrintReport_FullScreen.Size = New System.Drawing.Size(103, 42)
            Me.btnPrintReport_FullScreen.TabIndex = 0
            Me.btnPrintReport_FullScreen.Text = "FullScreen"
            Me.btnPrintReport_FullScreen.TextAlign = System.Drawing.ContentAlignment.MiddleRight

            Me.btnPrintReport_FullScreen.UseVisualStyleBackColor = True

            btnPrintReport_FullScreen.Image = My.Resources.print
            btnPrintReport_FullScreen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft


            RemoveHandler btnPrintReport.Click, AddressOf btnPrintReport_Click
            RemoveHandler btnPrintReport_FullScreen.Click, AddressOf btnPrintReport_FullScreen_Click

            AddHandler btnPrintReport.Click, AddressOf btnPrintReport_Click
            AddHandler btnPrintReport_FullScreen.Click, AddressOf btnPrintReport_FullScreen_Click

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Loads the file on every call and evaluates NodeElement as an XPath expression against the
    ''' whole document; load or XPath errors go back to the caller.
    ''' </summary>
    Public Function ReadXML(ByVal FilenamePath As String, ByVal NodeElement As String) As String
        Try
            Dim ReturnString As String = ""
            'ค้นหา node ที่ต้องการ
            Dim doc As New XmlDocument
            doc.Load(FilenamePath)
            ' Get List of Notes
            Dim nodes As XmlNodeList = doc.SelectNodes(NodeElement)
            ' Loop through List
            For Each ChildNodes As XmlNode In nodes
                For i As Integer = 0 To ChildNodes.ChildNodes.Count - 1
                    ' Each pass overwrites the result, so the text of the last child of the last
                    ' matched node is returned, or "" if nothing matches.
                    ReturnString = ChildNodes.ChildNodes.Item(i).InnerText
                Next
            Next
            Return ReturnString
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Private Sub LoadTreeView()
        Try

            Const strDesc As String = "Report_Configuration/Report"

            Dim doc As New XmlDocument()
            ' A missing or malformed configuration file fails here and is rethrown by the Catch at
            ' the end of the method.
            doc.Load(Directory_Report_XML_Tree)

            Dim nav As XPathNavigator = doc.CreateNavigator()
            ' The "//" prefix matches Report elements under a Report_Configuration element at any
            ' depth.
            Dim itr As XPathNodeIterator = nav.[Select](nav.Compile("//" & strDesc))
            '' Create a new project node and add it to the TreeView.

            TreeView1.Nodes.Clear()

            ' Next a child node for a task and add it to the project node.
            Dim i As Integer = 0
            ' Continue While skips the increment of i, so i always equals the index of the next
            ' top-level node added to TreeView1.Nodes.
            While itr.MoveNext()
                Dim n As XPathNavigator = itr.Current
                Dim selectChildren As XPathNodeIterator = n.SelectDescendants(XPathNodeType.Element, False)


                Dim ds As New DataSet
                ' Each Report element is read into its own DataSet, so Rows(0) of "Report" and the
                ' "Sub_Report" rows belong to this entry only.
                ds.ReadXml(itr.Current.ReadSubtree)

                If ds.Tables("Report").Columns.Contains("IsBoss") = True Then
                    ' Entries flagged IsBoss = "1" are left out of the tree; an entry without an
                    ' IsBoss column is always shown.
                    If ds.Tables("Report").Rows(0).Item("IsBoss").ToString = "1" Then
                        Continue While
                    End If
                End If

                ' The group node's text comes from the Description_Thai column of the single
                ' Report row.
                Dim TreeNodeProjectNode As New TreeNode(ds.Tables("Report").Rows(0).Item("Description_Thai").ToString)
                TreeNodeProjectNode.Text = ds.Tables("Report").Rows(0).Item("Description_Thai").ToString
                ' An empty Tag marks a group node; double-clicking it clears the viewer instead of
                ' loading a report.
                TreeNodeProjectNode.Tag = ""
                TreeView1.Nodes.Add(TreeNodeProjectNode)

                ' A Report without Sub_Report elements has no such table, so its group node is
                ' added with no children.
                If ds.Tables.Contains("Sub_Report") Then
                    For Each row As DataRow In ds.Tables("Sub_Report").Rows
                        Dim treenodeTask1 As New TreeNode(row("Description_Thai").ToString)
                        treenodeTask1.Text = row("Description_Thai").ToString
                        ' The child's "name" becomes the report name passed on by the double-click
                        ' handler.
                        treenodeTask1.Tag = row("name").ToString
                        ' By the rule kept on i, Nodes(i) is the group node added above for this
                        ' same Report element.
                        TreeView1.Nodes(i).Nodes.Add(treenodeTask1)
                    Next
                End If
                i += 1
            End While


            ''==========   TreeView1.Nodes(0).Nodes "content action"   ========''
            For Each C As Control In GetChildControls(Me)
                ' The walk covers the whole control tree, so TreeView1, which sits inside
                ' SplitContainer1.Panel1, is found and gets the handler.
                If TypeOf (C) Is TreeView Then AddHandler C.DoubleClick, AddressOf AnyTree_DoubleClick
            Next


        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns every descendant depth-first, each parent before its own children.
    ''' </summary>
    Public Function GetChildControls(ByVal parent As Control) As ArrayList
        Dim childList As New ArrayList
        For Each c As Control In parent.Controls
            childList.Add(c)
            childList.AddRange(GetChildControls(c))
        Next
        ' A control with no children returns an empty list, which ends the recursion.
        Return childList
    End Function

    Public Sub AnyTree_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim tree As TreeView = DirectCast(sender, TreeView)
            ' A group node carries an empty Tag and a report entry carries a name. If no node is
            ' selected, the exception is caught and shown by the message box below.
            If tree.SelectedNode.Tag <> "" Then
                _Report_Name = tree.SelectedNode.Tag
                ' ToUpper makes the RPTGRAPHS check case-insensitive; that entry opens the chart
                ' window modally and never touches the viewer.
                Select Case _Report_Name.ToUpper
                    Case "RPTGRAPHS"
                        Dim F As New frmSummaryInOut
                        F.ShowDialog()
                        F.Dispose()
                        Exit Sub
                End Select
                ' _Report_Name and _Report_Master are set before LoadControl runs, so both already
                ' describe the chosen entry when it is called.
                Me.Text = tree.SelectedNode.Text
                _Report_Master = True
                LoadControl()

            Else
                ' Both panes lose the viewer and the buttons here; InitializeComponent_ButtomPrint
                ' clears Panel1 and adds the viewer and both buttons back.
                SplitContainer2.SplitterDistance = 0
                SplitContainer2.Panel1.Controls.Clear()
                SplitContainer2.Panel2.Controls.Clear()

                _Report_Name = ""
                Me.Text = ""
                _Report_Master = False
            End If
        Catch ex As Exception
            ' The method runs as an event handler, so errors are shown to the user instead of
            ' being rethrown.
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub
    Public Sub btnPrintReport_FullScreen_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim C As New frmMainReport_FullScreen
            ' The full-screen window shows the report source already held by this viewer.
            C.CrystalReportViewer1.ReportSource = (Me.CrystalReportViewer1.ReportSource)
            C.CrystalReportViewer1.DisplayGroupTree = False

            ' ShowDialog blocks until the full-screen window closes, so the cleanup below runs
            ' only after the user is done with it.
            C.ShowDialog()
            ' The source is cleared before Dispose, which detaches the report this form's viewer
            ' still shows from the window being disposed.
            C.CrystalReportViewer1.ReportSource = Nothing
            C.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub
End Class
