' Event handlers for a form that marks where a doctor is assigned: picking a doctor reads that
' employee's Administration rows and ticks the matching nodes in a four-level TreeView1 of floor,
' ward, room and bed, matched by the numeric node Name. The shared Dr reader and cmd command carry
' the query, and State and LoadTree run before any rows are read. Checking a node then spreads
' ticks through TreeView1_AfterCheck.
Option Explicit Off
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmDoctorStuff
    Inherits System.Windows.Forms.Form

#Region "D: Events"


    Private Sub cmbDoctor_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbDoctor.SelectedIndexChanged
        Err.Clear()
        State()
        LoadTree()
        Dim D, DW, DF, DRm, DB As Object
        Dim I, J, K, M As Integer
        ' Index 0 is handled apart from every other entry: LoadTree runs once more and no query is
        ' made.
        If cmbDoctor.SelectedIndex = 0 Then
            LoadTree()
        Else
            ' Dr is closed before cmd executes again, because a connection can hold only one open
            ' data reader at a time.
            If Dr.IsClosed = False Then Dr.Close()
            cmd.Parameters.Clear()
            cmd.CommandText = "Select * from Administration where Employe_Id=?"
            cmd.Parameters.AddWithValue("@EmployeId", GetItemData(cmbDoctor, -1))
            Dr = cmd.ExecuteReader
            cmd.Parameters.Clear()
            DF = 0 : DW = 0 : DRm = 0 : DB = 0
            If Dr.HasRows = False Then
                Dr.Close()
                LoadTree()
            Else
                ' A doctor may have several Administration rows, and each row adds its ticks
                ' without clearing those from earlier rows.
                While Dr.Read
                    DF = Dr("Floor_Id")
                    DW = Dr("Ward_Id")
                    DRm = Dr("Room_Id")
                    DB = Dr("bED_iD")
                    ' Each loop scans a single depth, so an id only matches nodes at its own
                    ' level. For example, Floor_Id 3 ticks the top node named "3", and the cascade
                    ' then ticks every ward, room and bed under it. A node Name that CInt cannot
                    ' convert raises an error.
                    For I = 0 To TreeView1.Nodes.Count - 1
                        D = CInt(TreeView1.Nodes(I).Name)
                        If DF = D Then
                            TreeView1.Nodes(I).Checked = True
                        End If
                    Next
                    For I = 0 To TreeView1.Nodes.Count - 1
                        For J = 0 To TreeView1.Nodes(I).Nodes.Count - 1
                            D = CInt(TreeView1.Nodes(I).Nodes(J).Name)
                            If DW = D Then
                                TreeView1.Nodes(I).Nodes(J).Checked = True
                            End If
                        Next
                    Next
                    For I = 0 To TreeView1.Nodes.Count - 1
                        For J = 0 To TreeView1.Nodes(I).Nodes.Count - 1
                            For K = 0 To TreeView1.Nodes(I).Nodes(J).Nodes.Count - 1
                                D = CInt(TreeView1.Nodes(I).Nodes(J).Nodes(K).Name)
                                If DRm = D Then
                                    TreeView1.Nodes(I).Nodes(J).Nodes(K).Checked = True
                                End If
                            Next
                        Next
                    Next
                    For I = 0 To TreeView1.Nodes.Count - 1
                        For J = 0 To TreeView1.Nodes(I).Nodes.Count - 1
                            For K = 0 To TreeView1.Nodes(I).Nodes(J).Nodes.Count - 1
                                For M = 0 To TreeView1.Nodes(I).Nodes(J).Nodes(K).Nodes.Count - 1
                                    D = CInt(TreeView1.Nodes(I).Nodes(J).Nodes(K).Nodes(M).Name)
                                    If DB = D Then
                                        TreeView1.Nodes(I).Nodes(J).Nodes(K).Nodes(M).Checked = True
                                    End If
                                Next
                            Next
                        Next
                    Next
                End While
                Dr.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Ticking a node sets Checked on each child, which raises this event again, so the whole
    ''' subtree gets ticked.
    ''' </summary>
    Private Sub TreeView1_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterCheck
        If e.Node.Checked = True Then
            For Each node As TreeNode In e.Node.Nodes
                node.Checked = True
            Next
        Else
            ' Unticking a node unticks its parent, which raises the event in turn and unticks
            ' every ancestor up to the root, but the node's siblings and children keep their
            ' ticks.
            If e.Node.Parent Is Nothing = False Then
                e.Node.Parent.Checked = False
            End If
        End If
    End Sub
    Private Sub cmbSpeciality_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSpeciality.SelectedIndexChanged

    End Sub
    Private Sub Label28_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label28.Click
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
    End Sub

#End Region
End Class
