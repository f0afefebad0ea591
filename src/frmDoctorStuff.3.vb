' Assigns the employee picked in the doctor combo to floors, wards, rooms and beds using a
' four-level check tree, and stores those assignments in the Administration table. Choosing an
' entry reads that employee's Administration rows and checks the matching nodes. The save button
' deletes all of the employee's rows and writes one row for each checked node. Node depth fixes
' the level (0 floor, 1 ward, 2 room, 3 bed), and each node's Name holds that item's integer id.
' The AfterCheck handler pushes a check down to all descendants and an uncheck up to all
' ancestors, which both other handlers depend on.
Imports System.Data.OleDb

Partial Public Class frmDoctorStuff
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces the selected employee's assignments. It validates the combo, deletes every
    ''' Administration row for the id, then makes four passes over the tree, one per depth. Each
    ''' checked node inserts a row that fills only Employe_Id and that level's column. Because
    ''' checks cascade downward, a checked ward holding two rooms of three beds each yields one ward
    ''' row, two room rows and six bed rows.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Call State()
        If Not Dr.IsClosed Then
            Dr.Close()
        End If
        Dim bdId As Object
        Dim wardId As Object
        Dim roomId As Object
        Dim bedId As Object

        ' Index 0 counts as no selection, so the save stops before touching the table and flags
        ' the combo with the message.
        If cmbDoctor.SelectedIndex = 0 Then
            Err.SetError(cmbDoctor, "Please select Doctor")
            cmbDoctor.Focus()
            Exit Sub
        End If
        ' Deleting first makes the save a full replace: unchecked nodes lose their rows, and
        ' saving twice does not create duplicates.
        cmd.CommandText = "delete from Administration " & "where Employe_Id=" & GetItemData(cmbDoctor, -1)
        cmd.ExecuteNonQuery()


        ''''''''''''''''''Floor Level''''''''''''''
        Dim I As Integer
        Dim t As Integer = 0

        Dim J As Integer
        Dim K As Integer = 0

        Dim L As Integer
        Dim M As Integer = 0

        Dim N As Integer
        Dim O As Integer = 0

        t = 0
        For I = 0 To TreeView1.Nodes.Count - 1

            If TreeView1.Nodes(I).Checked = True Then
                ' Node names must parse as integers, because CInt throws on any other text.
                bdId = CInt(TreeView1.Nodes(I).Name)

                cmd.CommandText = "Insert Into Administration(Employe_Id,Floor_Id) " & _
                                   "Values(" & GetItemData(cmbDoctor, -1) & "," & bdId & ")"
                cmd.ExecuteNonQuery()
            End If
        Next
        K = 0
        ' Second depth covers ward nodes, and each checked one is written with only Ward_Id set.
        For J = 0 To TreeView1.Nodes.Count - 1
            For K = 0 To TreeView1.Nodes(J).Nodes.Count - 1
                If TreeView1.Nodes(J).Nodes(K).Checked = True Then
                    bdId = CInt(TreeView1.Nodes(J).Name)
                    wardId = CInt(TreeView1.Nodes(J).Nodes(K).Name)

                    cmd.CommandText = "Insert Into Administration(Employe_Id,Ward_Id) " & _
                                       "Values(" & GetItemData(cmbDoctor, -1) & "," & wardId & ")"
                    cmd.ExecuteNonQuery()
                End If
            Next
        Next

        M = 0
        ' Third depth covers room nodes, and each checked one is written with only Room_Id set.
        For L = 0 To TreeView1.Nodes.Count - 1
            For M = 0 To TreeView1.Nodes(L).Nodes.Count - 1
                For N = 0 To TreeView1.Nodes(L).Nodes(M).Nodes.Count - 1
                    If TreeView1.Nodes(L).Nodes(M).Nodes(N).Checked = True Then
                        bdId = CInt(TreeView1.Nodes(L).Name)
                        wardId = CInt(TreeView1.Nodes(L).Nodes(M).Name)
                        roomId = CInt(TreeView1.Nodes(L).Nodes(M).Nodes(N).Name)

                        cmd.CommandText = "Insert Into Administration(Employe_Id,Room_Id) " & _
                                           "Values(" & GetItemData(cmbDoctor, -1) & "," & roomId & ")"
                        cmd.ExecuteNonQuery()
                    End If
                Next
            Next
        Next


        O = 0
        ' Fourth depth covers bed nodes, and each checked one is written with only Bed_Id set.
        For I = 0 To TreeView1.Nodes.Count - 1
            For J = 0 To TreeView1.Nodes(I).Nodes.Count - 1
                For K = 0 To TreeView1.Nodes(I).Nodes(J).Nodes.Count - 1
                    For L = 0 To TreeView1.Nodes(I).Nodes(J).Nodes(K).Nodes.Count - 1
                        If TreeView1.Nodes(I).Nodes(J).Nodes(K).Nodes(L).Checked = True Then
                            bdId = CInt(TreeView1.Nodes(I).Name)
                            wardId = CInt(TreeView1.Nodes(I).Nodes(J).Name)

                            roomId = CInt(TreeView1.Nodes(I).Nodes(J).Nodes(K).Name)
                            bedId = CInt(TreeView1.Nodes(I).Nodes(J).Nodes(K).Nodes(L).Name)
                            cmd.CommandText = "Insert Into Administration(Employe_Id,Bed_Id) " & _
                                               "Values(" & GetItemData(cmbDoctor, -1) & "," & bedId & ")"
                            cmd.ExecuteNonQuery()
                        End If
                    Next
                Next
            Next
        Next

        MsgBox(msgSuccess, , Clinic)
        ' Setting the combo back to index 0 raises SelectedIndexChanged whenever the index
        ' actually changes, and that handler then takes its no-selection branch.
        cmbDoctor.SelectedIndex = 0
        bdId = 0
        wardId = 0
        roomId = 0
        bedId = 0
        Err.Clear()
        LoadTree()
    End Sub

    ''' <summary>
    ''' Shows the stored assignments for the newly chosen employee. Each row read supplies four ids,
    ''' and every node at a depth whose id equals that depth's column gets checked. Several rows
    ''' therefore add up to the union of their checks.
    ''' </summary>
    Private Sub cmbDoctor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDoctor.SelectedIndexChanged
        Err.Clear()
        Call State()
        LoadTree()


        Dim bedId As Object
        Dim roomId As Object
        Dim wardId As Object
        Dim bdId As Object

        ' Index 0 applies no stored marks, so only LoadTree's result remains.
        If cmbDoctor.SelectedIndex = 0 Then
            LoadTree()
            Exit Sub
        End If

        If Not Dr.IsClosed Then
            Dr.Close()
        End If

        cmd.CommandText = "Select * from Administration " _
                        & "where Employe_Id=" & GetItemData(cmbDoctor, -1)
        Dr = cmd.ExecuteReader
        bdId = 0
        wardId = 0
        roomId = 0
        bedId = 0
        ' With no rows, the reader is closed here and the loop below never runs.
        If Not Dr.HasRows Then
            Dr.Close()
            LoadTree()
            Exit Sub
        End If

        Do While Dr.Read
            ' Rows written by the save fill only one of these four columns, yet all four are read
            ' and compared on every row.
            bdId = Dr.Item("Floor_Id")
            wardId = Dr.Item("Ward_Id")
            roomId = Dr.Item("Room_Id")
            bedId = Dr.Item("bED_iD")
            Dim I As Integer
            Dim t As Integer = 0

            Dim J As Integer
            Dim K As Integer = 0

            Dim L As Integer
            Dim M As Integer = 0

            Dim N As Integer
            Dim O As Integer = 0

            t = 0
            Dim p As Object
            For I = 0 To TreeView1.Nodes.Count - 1
                p = CInt(TreeView1.Nodes(I).Name)
                ' Checking a floor here fires AfterCheck, so a stored floor row shows all of its
                ' wards, rooms and beds as checked.
                If bdId = p Then
                    TreeView1.Nodes(I).Checked = True
                End If
            Next
            Dim q As Object
            For J = 0 To TreeView1.Nodes.Count - 1
                For K = 0 To TreeView1.Nodes(J).Nodes.Count - 1


                    q = CInt(TreeView1.Nodes(J).Nodes(K).Name)


                    ' Ward matches likewise check the whole subtree under the ward.
                    If wardId = q Then
                        TreeView1.Nodes(J).Nodes(K).Checked = True
                    End If

                Next
            Next


            Dim r As Object

            For L = 0 To TreeView1.Nodes.Count - 1
                For M = 0 To TreeView1.Nodes(L).Nodes.Count - 1
                    For N = 0 To TreeView1.Nodes(L).Nodes(M).Nodes.Count - 1
                        r = CInt(TreeView1.Nodes(L).Nodes(M).Nodes(N).Name)

                        If roomId = r Then
                            TreeView1.Nodes(L).Nodes(M).Nodes(N).Checked = True
                        End If
                    Next
                Next
            Next

            Dim q4 As Object
            For I = 0 To TreeView1.Nodes.Count - 1
                For J = 0 To TreeView1.Nodes(I).Nodes.Count - 1
                    For K = 0 To TreeView1.Nodes(I).Nodes(J).Nodes.Count - 1
                        For L = 0 To TreeView1.Nodes(I).Nodes(J).Nodes(K).Nodes.Count - 1
                            q4 = CInt(TreeView1.Nodes(I).Nodes(J).Nodes(K).Nodes(L).Name)
                            If bedId = q4 Then
                                TreeView1.Nodes(I).Nodes(J).Nodes(K).Nodes(L).Checked = True

                            End If
                        Next
                    Next
                Next
            Next
        Loop
        Dr.Close()


    End Sub

    ''' <summary>
    ''' Setting Checked inside this handler raises AfterCheck again for the affected node. As a
    ''' result, a check spreads to every descendant and an uncheck climbs through every ancestor up
    ''' to the root. Unchecking leaves the node's children checked. So after one bed is cleared, the
    ''' next save writes the remaining beds and rooms individually rather than the cleared room,
    ''' ward or floor as a whole.
    ''' </summary>
    Private Sub TreeView1_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterCheck
        If e.Node.Checked = True Then
            For Each tn As TreeNode In e.Node.Nodes
                tn.Checked = True
            Next
        Else
            If Not e.Node.Parent Is Nothing Then
                e.Node.Parent.Checked = False
            End If
        End If
    End Sub
End Class
