' Expands a vehicle tree one level per double-click by running stored procedures through
' clsDALRIVIOData against the live connection string. A double-clicked top-level category fills
' with vehicles or carriers, a vehicle or carrier fills with recent trips, and a trip binds its
' loads to gcLoads. Each level stores in the node's Tag the key that the next level's query reads,
' so the tree has to be expanded from the top down. At levels 0 and 1, the first-column caption of
' the node or its parent decides which query runs, so those captions act as keys.
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes

Partial Public Class FTrips
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub TlVehicles_DoubleClick(sender As System.Object, e As System.EventArgs) Handles tlVehicles.DoubleClick

        Cursor.Current = Cursors.WaitCursor

        ' MousePosition is in screen coordinates and DoubleClick's EventArgs carries no location,
        ' so the point is converted to the tree's client coordinates before hit-testing; otherwise
        ' CalcHitInfo would test the wrong spot.
        Dim pt As Point = Control.MousePosition
        Dim tl As TreeList = DirectCast(sender, TreeList)
        pt = tl.PointToClient(pt)

        Dim info As TreeListHitInfo = tl.CalcHitInfo(pt)
        ' A double-click on empty space or a header hits no node, so nothing is loaded and only
        ' the cursor reset at the end runs.
        If info.Node IsNot Nothing Then

            ' BeginUnboundLoad suspends tree updates while nodes are appended, and the Finally
            ' pairs it with EndUnboundLoad even when a query throws.
            tl.BeginUnboundLoad()
            Try
            ' Clearing the children first makes a repeated double-click reload the node instead of
            ' appending duplicates.
            info.Node.Nodes.Clear()

            ' Level 0 is a category root, level 1 a vehicle or carrier under it, and level 2 a
            ' trip.
            Select Case info.Node.Level
                Case 0
                    ' Matching uses the exact caption text. A root whose caption matches no branch
                    ' has its children cleared and gets nothing added.
                    If info.Node.GetDisplayText(0) = "VIRTUAL VEHICLES" Then
                        Dim oDt As New DataTable
                        oDt.Columns.Add("Name", GetType(String))
                        oDt.Columns.Add("Value", GetType(Object))
                        oDt.Rows.Add("@Virtual", 1)

                        Dim oData As New clsDALRIVIOData
                        Dim dt As DataTable = oData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Vehicles_WithUndeliveredLoads_Virtual", Nothing)
                        For Each row In dt.Rows
                            ' The caption is the undelivered count formatted to at least two
                            ' digits, then two spaces, then the registration. For example, 3 gives
                            ' "03  " before the registration and 120 stays "120".
                            Dim n As TreeListNode = tl.AppendNode(New Object() {(Format(row("LoadsUnDelivered"), "00") & "  ") & row("VehicleReg")}, info.Node)
                            ' VehicleKey is kept in Tag, and the level-1 branches convert it to
                            ' Integer for @VehicleKey.
                            n.Tag = (row("VehicleKey"))
                            ' Image 14 marks a vehicle with no undelivered loads and 15 one with
                            ' some. Every level-0 branch uses this same pair.
                            If row("LoadsUnDelivered") = 0 Then
                                n.StateImageIndex = 14
                            Else
                                n.StateImageIndex = 15
                            End If
                        Next

                    ElseIf info.Node.GetDisplayText(0) = "MY VEHICLES" Then
                        Dim oDt2 As New DataTable
                        oDt2.Columns.Add("Name", GetType(String))
                        oDt2.Columns.Add("Value", GetType(Object))
                        oDt2.Rows.Add("@Virtual", 0)

                        Dim oData2 As New clsDALRIVIOData
                        Dim dt As DataTable = oData2.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Vehicles_WithUndeliveredLoads", Nothing)
                        For Each row In dt.Rows
                            Dim n As TreeListNode = tl.AppendNode(New Object() {(Format(row("LoadsUnDelivered"), "00") & "  ") & row("VehicleReg")}, info.Node)
                            n.Tag = (row("VehicleKey"))

                            If row("LoadsUnDelivered") = 0 Then
                                n.StateImageIndex = 14
                            Else
                                n.StateImageIndex = 15
                            End If
                        Next

                    ElseIf info.Node.GetDisplayText(0) = "MY ARTICS" Then
                        Dim oDt As New DataTable
                        oDt.Columns.Add("Name", GetType(String))
                        oDt.Columns.Add("Value", GetType(Object))
                        oDt.Rows.Add("@VehicleType", 2)                         '2=Artic, which is what we want here

                        Dim oData As New clsDALRIVIOData
                        ' The Name/Value table is passed as parameters here, so its @VehicleType
                        ' row selects artics from the same procedure that the rigid and van
                        ' branches call.
                        Dim dt As DataTable = oData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Vehicles_ByType", oDt)
                        For Each row In dt.Rows
                            Dim n As TreeListNode = tl.AppendNode(New Object() {(Format(row("LoadsUnDelivered"), "00") & "  ") & row("VehicleReg")}, info.Node)
                            n.Tag = (row("VehicleKey"))
                            If row("LoadsUnDelivered") = 0 Then
                                n.StateImageIndex = 14
                            Else
                                n.StateImageIndex = 15
                            End If
                        Next

                    ElseIf info.Node.GetDisplayText(0) = "MY RIGIDS" Then
                        Dim oDt As New DataTable
                        oDt.Columns.Add("Name", GetType(String))
                        oDt.Columns.Add("Value", GetType(Object))
                        oDt.Rows.Add("@VehicleType", 3)                         '3=VehicleType RIGID, which is what we want here

                        Dim oData As New clsDALRIVIOData
                        Dim dt As DataTable = oData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Vehicles_ByType", oDt)
                        For Each row In dt.Rows
                            Dim n As TreeListNode = tl.AppendNode(New Object() {(Format(row("LoadsUnDelivered"), "00") & "  ") & row("VehicleReg")}, info.Node)
                            n.Tag = (row("VehicleKey"))

                            If row("LoadsUnDelivered") = 0 Then
                                n.StateImageIndex = 14
                            Else
                                n.StateImageIndex = 15
                            End If
                        Next

                    ElseIf info.Node.GetDisplayText(0) = "MY VANS" Then
                        Dim oDt As New DataTable
                        oDt.Columns.Add("Name", GetType(String))
                        oDt.Columns.Add("Value", GetType(Object))
                        oDt.Rows.Add("@VehicleType", 4)                         '4=VehicleType VAN, which is what we want here

                        Dim oData As New clsDALRIVIOData
                        Dim dt As DataTable = oData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Vehicles_ByType", oDt)
                        For Each row In dt.Rows
                            Dim n As TreeListNode = tl.AppendNode(New Object() {(Format(row("LoadsUnDelivered"), "00") & "  ") & row("VehicleReg")}, info.Node)
                            n.Tag = (row("VehicleKey"))

                            If row("LoadsUnDelivered") = 0 Then
                                n.StateImageIndex = 14
                            Else
                                n.StateImageIndex = 15
                            End If
                        Next

                    ElseIf info.Node.GetDisplayText(0) = "SUB CONTRACTORS" Then
                        Dim oData As New clsDALRIVIOData
                        Dim dt As DataTable = oData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Trips_SubContractorsV3", Nothing)
                        For Each row In dt.Rows
                            ' Carriers are labelled from the Carrier column instead of a
                            ' registration. Their Tag holds DirectoryKey, which the level-1
                            ' fallback branch sends as @HaulierKey.
                            Dim n As TreeListNode = tl.AppendNode(New Object() {(Format(row("LoadsUnDelivered"), "00") & "  ") & row("Carrier")}, info.Node)
                            n.Tag = (row("DirectoryKey"))

                            If row("LoadsUnDelivered") = 0 Then
                                n.StateImageIndex = 14
                            Else
                                n.StateImageIndex = 15
                            End If
                        Next

                    End If

                Case 1
                    ' Level-1 captions are vehicle or carrier text, so the parent's caption
                    ' decides which trip query runs.
                    If info.Node.ParentNode.GetDisplayText(0) = "VIRTUAL VEHICLES" Then
                        Dim oDt As New DataTable
                        oDt.Columns.Add("Name", GetType(String))
                        oDt.Columns.Add("Value", GetType(Object))
                        ' Trips are limited to those starting on or after today minus
                        ' TripRangeDays. With a setting of 7, DateAdd with -7 days gives the date
                        ' a week before today.
                        oDt.Rows.Add("@TripStartDate", DateAdd(DateInterval.Day, -My.Settings.TripRangeDays, Date.Today))
                        oDt.Rows.Add("@VehicleKey", CType(info.Node.Tag, Integer))

                        Dim oData As New clsDALRIVIOData
                        Dim dt As DataTable = oData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Trips_WithUndeliveredLoads", oDt)
                        If dt.Rows.Count <> 0 Then

                            For Each row In dt.Rows
                                ' Trips whose TotalLoads is 0 are skipped, so only trips with at
                                ' least one load appear.
                                If row("TotalLoads") <> 0 Then
                                    ' This AppendNode overload sets the check state to Unchecked
                                    ' and stores TripKey as the node's tag in one call, which Case
                                    ' 2 then reads back.
                                    Dim n As TreeListNode = tl.AppendNode(New Object() {(Format(row("LoadsUnDelivered"), "00") & "  ") & row("TripKey")}, info.Node, CheckState.Unchecked, row("TripKey"))

                                    If row("LoadsUnDelivered") = 0 Then
                                        ' Trip images are 9 for all loads delivered and 10 for
                                        ' some outstanding, a separate pair from the vehicle
                                        ' images.
                                        n.StateImageIndex = 9
                                    Else
                                        n.StateImageIndex = 10
                                    End If
                                    If row("TotalLoads") = 0 Then
                                        n.StateImageIndex = 11
                                    End If
                                End If
                            Next
                        Else
                            ' The placeholder node carries no Tag. If it is double-clicked, Case 2
                            ' converts Nothing with CType and sends 0 as @TripKey.
                            tl.AppendNode(New Object() {"No Trips Found"}, info.Node)
                        End If
                    ElseIf info.Node.ParentNode.GetDisplayText(0) = "MY VEHICLES" Or info.Node.ParentNode.GetDisplayText(0) = "MY ARTICS" Or info.Node.ParentNode.GetDisplayText(0) = "MY RIGIDS" Or info.Node.ParentNode.GetDisplayText(0) = "MY VANS" Then
                        Dim oDt As New DataTable
                        oDt.Columns.Add("Name", GetType(String))
                        oDt.Columns.Add("Value", GetType(Object))
                        oDt.Rows.Add("@TripStartDate", DateAdd(DateInterval.Day, -My.Settings.TripRangeDays, Date.Today))
                        oDt.Rows.Add("@VehicleKey", CType(info.Node.Tag, Integer))

                        Dim oData As New clsDALRIVIOData
                        Dim dt As DataTable = oData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Trips_WithUndeliveredLoads", oDt)
                        If dt.Rows.Count <> 0 Then

                            For Each row In dt.Rows
                                If row("TotalLoads") <> 0 Then
                                    Dim n As TreeListNode = tl.AppendNode(New Object() {(Format(row("LoadsUnDelivered"), "00") & "  " & row("TripKey") & "  " & row("Surname"))}, info.Node, CheckState.Unchecked, row("TripKey"))

                                    If row("LoadsUnDelivered") = 0 Then
                                        n.StateImageIndex = 9
                                    Else
                                        n.StateImageIndex = 10
                                    End If
                                    If row("TotalLoads") = 0 Then
                                        n.StateImageIndex = 11
                                    End If
                                End If
                            Next
                        Else
                            tl.AppendNode(New Object() {"No Trips Found"}, info.Node)
                        End If
                    Else            'Sub Contractors
                        Dim oDt As New DataTable
                        oDt.Columns.Add("Name", GetType(String))
                        oDt.Columns.Add("Value", GetType(Object))
                        oDt.Rows.Add("@TripStartDate", DateAdd(DateInterval.Day, -My.Settings.TripRangeDays, Date.Today))
                        oDt.Rows.Add("@HaulierKey", CType(info.Node.Tag, Integer))

                        Dim oData As New clsDALRIVIOData
                        Dim dt As DataTable = oData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Trips_SubWithUndeliveredLoads", oDt)
                        If dt.Rows.Count <> 0 Then

                            For Each row In dt.Rows
                                If row("TotalLoads") <> 0 Then
                                    ' This branch sets Tag on its own line after appending, but it
                                    ' still holds TripKey for Case 2.
                                    Dim n As TreeListNode = tl.AppendNode(New Object() {(Format(row("LoadsUnDelivered"), "00") & "  " & row("TripKey"))}, info.Node)
                                    n.Tag = (row("TripKey"))
                                    If row("LoadsUnDelivered") = 0 Then
                                        n.StateImageIndex = 9
                                    Else
                                        n.StateImageIndex = 10
                                    End If
                                    If row("TotalLoads") = 0 Then
                                        n.StateImageIndex = 11
                                    End If
                                End If
                            Next

                        Else
                            tl.AppendNode(New Object() {"No Trips Found"}, info.Node)
                        End If
                    End If

                Case 2
                    ' Case 2 has its own handler, so a failed load query shows the full exception
                    ' text in a message box instead of propagating, and the outer Finally still
                    ' runs.
                    Try

                        Dim oDt As New DataTable
                        oDt.Columns.Add("Name", GetType(String))
                        oDt.Columns.Add("Value", GetType(Object))
                        oDt.Rows.Add("@TripKey", CType(info.Node.Tag, Integer))

                        Dim oData As New clsDALRIVIOData
                        Dim dt As DataTable = oData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Loads", oDt)
                        If dt.Rows.Count <> 0 Then
                            ' Only the grid changes at this level, because the trip node itself
                            ' gets no children.
                            gcLoads.DataSource = dt

                        Else
                            ' Clearing the data source stops the previous trip's loads from
                            ' staying visible when the chosen trip has none.
                            gcLoads.DataSource = Nothing
                            MessageBox.Show("No Loads Found for this trip!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.ToString)
                    End Try

            End Select
            Finally
            tl.EndUnboundLoad()
            Cursor.Current = Cursors.Default
            End Try
        End If

        ' This runs on both paths, so it also resets the cursor when no node was hit and the
        ' Finally never ran.
        Cursor.Current = Cursors.Default

    End Sub

End Class
