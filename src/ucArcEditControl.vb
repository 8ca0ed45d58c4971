' Edits one arc of dataManager through bs_arcs, whose list is the manager's arcs and whose current
' item populate chooses. The two node combos are bound to the current arc's node1 and node2, and
' their change handlers also write the arc directly. Each node change rebuilds the mode choices
' from the two nodes' domains and redraws the map on mainForm. When a control's value cannot be
' written back to the arc, the control turns orange, gets an error text and UserWarning is raised;
' its Validated handler later clears that marking. Buttons call the current arc's own calculation
' and propagation methods, or switch the map into point-adding mode.
Imports System.ComponentModel
Public Class ucArcEditControl

    ''' <summary>
    ''' Raised with the binding error text whenever a control's value cannot be written into the
    ''' current arc.
    ''' </summary>
    Public Event UserWarning(sender As Object, args As clsUserMessageEventArgs)

    Private bl_node1 As New BindingList(Of clsNode)
    Private bl_node2 As New BindingList(Of clsNode)

    ''' <summary>
    ''' Also subscribes nodeDeleted to dataManager.Nodes.nodeRemoved, so the combos follow node
    ''' deletions for as long as this control lives.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' The combo's SelectedItem is written to the arc as soon as the selection changes, not
        ' only when focus leaves the combo.
        Dim bd_node1 As New Binding("SelectedItem", bs_arcs, "node1", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.comboNode1.DataBindings.Add(bd_node1)

        Dim bd_node2 As New Binding("SelectedItem", bs_arcs, "node2", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.comboNode2.DataBindings.Add(bd_node2)

        ' Add any initialization after the InitializeComponent() call.

        AddHandler dataManager.Nodes.nodeRemoved, AddressOf nodeDeleted

    End Sub

    Friend Sub setDataSources()

        ' Set main datasource for the navigation control
        bs_arcs.DataSource = dataManager
        ' populate looks the arc up in the list set here, so this is called before populate.
        bs_arcs.DataMember = "arcs"

    End Sub


    ''' <summary>
    ''' Nothing happens when either the arc or the manager's arc list is Nothing.
    ''' </summary>
    Public Sub populate(ByRef arc As clsArc)

        If Not (dataManager.Arcs Is Nothing OrElse arc Is Nothing) Then
            ' The position is set first so the combo handlers fired below read and write this arc
            ' through bs_arcs.Current.
            bs_arcs.Position = bs_arcs.IndexOf(arc)

            ' Populate combos.
            comboNode1.Items.Clear()
            comboNode2.Items.Clear()

            ' We clear the combos and then use the clsNodeCollection to populate the combos,
            For Each node In dataManager.Nodes
                comboNode1.Items.Add(node)
                comboNode2.Items.Add(node)
            Next

            ' Select the current Nodes for the arc in the combos
            comboNode1.SelectedItem = arc.Node1
            ' Node1 is selected before Node2. The Node1 handler runs updateModeCombo while
            ' comboNode2 is still empty, so it returns early. The Node2 handler then finds both
            ' nodes set and fills the mode list. This way updateModeCombo never sees Node2 without
            ' Node1 here.
            comboNode2.SelectedItem = arc.Node2

        End If

    End Sub

    Public ReadOnly Property hasChanged As Boolean
        Get
            ' Makes the bound controls reread the current arc, then reports False.
            bs_arcs.ResetItem(bs_arcs.Position)
            Return False
        End Get
    End Property
    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click
        ' Each button handler acts on whatever arc bs_arcs currently points to, as set by
        ' populate.
        Dim currArc As clsArc = bs_arcs.Current
        currArc.calculateTrueLength()
    End Sub

    Private Sub btnClearPoints_Click(sender As Object, e As EventArgs) Handles btnClearPoints.Click
        Dim currArc As clsArc = bs_arcs.Current
        currArc.IntermediateCoords.Clear()
        ' Redraws so the removed intermediate points disappear from the map.
        mainForm.uc_MapControl.redrawMap()
    End Sub

    Private Sub btnAddPoints_Click(sender As Object, e As EventArgs) Handles btnAddPoints.Click

        ' Toggles between adding points and selection. While adding, the map holds the current arc
        ' as CurrentObject, and the button text names what a second click will do.
        If Not (mainForm.MapControl.MapMode = Enumerations.clsEnumerations.eMapMode.ADD_ARC_POINTS) Then
            mainForm.MapControl.MapMode = Enumerations.clsEnumerations.eMapMode.ADD_ARC_POINTS
            mainForm.MapControl.CurrentObject = bs_arcs.Current
            btnAddPoints.Text = "Stop Adding Points"
        Else
            mainForm.MapControl.MapMode = Enumerations.clsEnumerations.eMapMode.SELECTION
            btnAddPoints.Text = "Add Intermediate Points"
            mainForm.MapControl.CurrentObject = Nothing
        End If

    End Sub

    Private Sub arcBindingSource_BindingComplete(sender As Object, e As BindingCompleteEventArgs) Handles bs_arcs.BindingComplete
        ' Only failed writes from a control into the arc are handled here; failures while
        ' formatting values into controls are ignored.
        If e.BindingCompleteState <> BindingCompleteState.Success And e.BindingCompleteContext = BindingCompleteContext.DataSourceUpdate Then

            ' If Invalid error in validation, show icon and do not update.
            Dim ctrl = e.Binding.Control
            ctrl.BackColor = Color.Orange

            ' Set error text in error provider
            Me.ErrorProviderArcs.SetError(ctrl, e.ErrorText)

            ' Raise level events to Parent form
            RaiseEvent UserWarning(Me, New clsUserMessageEventArgs(e.ErrorText))

        End If
    End Sub

    Private Sub comboMode_SelectedValueChanged(sender As Object, e As EventArgs) Handles comboMode.SelectedValueChanged
        Dim currArc As clsArc = bs_arcs.Current
        ' The mode is assigned directly, because comboMode's item list is rebuilt by
        ' updateModeCombo rather than bound.
        currArc.Mode = comboMode.SelectedItem
        lblName.Select()    ' DataBinding Update trick.
    End Sub

    ''' <summary>
    ''' Undoes the orange background and error text that arcBindingSource_BindingComplete applies,
    ''' once the control passes validation.
    ''' </summary>
    Private Sub numericFormattedTextBox_Validated(sender As Object, e As EventArgs) Handles txtMaxSpeed.Validated, txtTrueLength.Validated, comboMode.Validated, txtTrafficLimit.Validated, comboNode1.Validated, comboNode2.Validated
        Dim ctrl As Control = sender
        ctrl.BackColor = SystemColors.Window
        Me.ErrorProviderArcs.SetError(ctrl, "")
    End Sub

    Private Sub textBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTrueLength.KeyPress, txtTrafficLimit.KeyPress, txtMaxSpeed.KeyPress, txtDescription.KeyPress
        ' Enter moves focus to the label so the text box validates and pushes the typed value into
        ' the arc without tabbing away.
        If e.KeyChar = ChrW(Keys.Enter) Then
            lblName.Select()    ' DataBinding Update trick.
        End If
    End Sub

    Private Sub comboNode1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboNode1.SelectedIndexChanged
        Dim currArc As clsArc = bs_arcs.Current
        ' Writes the node into the arc, rebuilds the mode choices for the new node pair and
        ' redraws so the arc's endpoint moves on the map.
        currArc.Node1 = comboNode1.SelectedItem
        updateModeCombo()
        mainForm.MapControl.redrawMap()
    End Sub

    Private Sub comboNode2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboNode2.SelectedIndexChanged
        Dim currArc As clsArc = bs_arcs.Current
        currArc.Node2 = comboNode2.SelectedItem
        updateModeCombo()
        mainForm.MapControl.redrawMap()
    End Sub

    Private Sub chkIsOpen_Click(sender As Object, e As EventArgs) Handles chkIsOpen.Click
        ' Focus leaves the checkbox first so its value reaches the arc before the map is redrawn.
        lblName.Select()
        mainForm.MapControl.redrawMap()
    End Sub

    Private Sub ButtonSaveFuture_Click(sender As Object, e As EventArgs) Handles ButtonSaveFuture.Click
        Dim currArc As clsArc = bs_arcs.Current
        currArc.propagateScript()
    End Sub

    Private Sub btnPropagateTraffic_Click(sender As Object, e As EventArgs) Handles btnPropagateTraffic.Click
        Dim currArc As clsArc = bs_arcs.Current
        currArc.propagateTraffic()
    End Sub
    Private Sub btnPropagateIsOpen_Click(sender As Object, e As EventArgs) Handles btnPropagateIsOpen.Click
        Dim currArc As clsArc = bs_arcs.Current
        currArc.propagateIsOpen()
    End Sub

    Public Sub resetDataBindings()
        ' False means only the values are reread, not the property schema; Refresh then repaints.
        bs_arcs.ResetBindings(False)
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Handler for Removed Node event
    ''' Removes the objects from the combos when not needed.
    ''' </summary>
    ''' <param name="gameObject"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub nodeDeleted(gameObject As Object, e As EventArgs)
        ' A replaced edit control is disposed, but its handlers stay on the game's collections.
        If IsDisposed Then Return

        ' Remove node from combo list
        comboNode1.Items.Remove(gameObject)
        ' Removing the node from both combos keeps a deleted node from being picked as either
        ' endpoint.
        comboNode2.Items.Remove(gameObject)

    End Sub

    ''' <summary>
    ''' The choices depend only on the two domains. LAND with LAND or SHORE gives CROSS_COUNTRY and
    ''' HIGHWAY. SEA with SEA or SHORE gives SEA. SHORE with LAND gives the two land modes, SHORE
    ''' with SEA gives SEA, and SHORE with SHORE gives all three. Any other pair, such as LAND with
    ''' SEA, leaves the combo empty.
    ''' </summary>
    Private Sub updateModeCombo()

        comboMode.Items.Clear()

        ' Check node compatibility
        Dim node1 As clsNode = Me.comboNode1.SelectedItem
        ' An unset Node2 returns with the list empty. An unset Node1 with a set Node2 throws
        ' ArgumentException, so Node1 must be chosen first.
        Dim node2 As clsNode = Me.comboNode2.SelectedItem

        ' If one of them is not set, just return.
        If node2 Is Nothing Then Exit Sub
        ' If one is but the other one is not. THROW ARGUMENT EXCEPTION!
        If node1 Is Nothing Then Throw New ArgumentException("Node1 is nothing but Node2 is not nothing.")

        ' We do have a node on each combo box
        Select Case node1.Domain
            Case Enumerations.clsEnumerations.eGameObjectDomain.LAND
                Select Case node2.Domain
                    Case Enumerations.clsEnumerations.eGameObjectDomain.LAND, Enumerations.clsEnumerations.eGameObjectDomain.SHORE
                        comboMode.Items.Add(Enumerations.clsEnumerations.eNetworkMode.CROSS_COUNTRY)
                        comboMode.Items.Add(Enumerations.clsEnumerations.eNetworkMode.HIGHWAY)
                End Select

            Case Enumerations.clsEnumerations.eGameObjectDomain.SEA
                Select Case node2.Domain
                    Case Enumerations.clsEnumerations.eGameObjectDomain.SEA, Enumerations.clsEnumerations.eGameObjectDomain.SHORE
                        comboMode.Items.Add(Enumerations.clsEnumerations.eNetworkMode.SEA)
                End Select
            Case Enumerations.clsEnumerations.eGameObjectDomain.SHORE
                Select Case node2.Domain
                    Case Enumerations.clsEnumerations.eGameObjectDomain.LAND
                        comboMode.Items.Add(Enumerations.clsEnumerations.eNetworkMode.CROSS_COUNTRY)
                        comboMode.Items.Add(Enumerations.clsEnumerations.eNetworkMode.HIGHWAY)
                    Case Enumerations.clsEnumerations.eGameObjectDomain.SEA
                        comboMode.Items.Add(Enumerations.clsEnumerations.eNetworkMode.SEA)
                    Case Enumerations.clsEnumerations.eGameObjectDomain.SHORE
                        comboMode.Items.Add(Enumerations.clsEnumerations.eNetworkMode.CROSS_COUNTRY)
                        comboMode.Items.Add(Enumerations.clsEnumerations.eNetworkMode.HIGHWAY)
                        comboMode.Items.Add(Enumerations.clsEnumerations.eNetworkMode.SEA)
                End Select
        End Select

        Dim p_arc As clsArc = bs_arcs.Current
        ' After the rebuild, the arc's stored mode is reselected so the displayed choice matches
        ' the arc.
        comboMode.SelectedItem = p_arc.Mode

    End Sub
    ''' <summary>
    ''' True enables every direct child of TableLayoutPanel1. False disables them all, then
    ''' re-enables description, open flag, traffic limit, their labels and the save and propagate
    ''' buttons; the rest of the panel stays locked.
    ''' </summary>
    Public Sub allowEdit(val As Boolean)
        If val = True Then
            ' Go through the Tbl layout panel and enable all.
            For Each x As Control In TableLayoutPanel1.Controls
                x.Enabled = True
            Next
        Else
            ' Disable all, but re-enable Name and Description.
            For Each x As Control In TableLayoutPanel1.Controls
                x.Enabled = False
            Next
            Me.lblName.Enabled = True
            Me.txtDescription.Enabled = True
            Me.lblIsOpen.Enabled = True
            Me.chkIsOpen.Enabled = True
            Me.lblDescription.Enabled = True
            Me.lblLimit.Enabled = True
            Me.txtTrafficLimit.Enabled = True
            Me.ButtonSaveFuture.Enabled = True
            Me.btnPropagateIsOpen.Enabled = True
            Me.btnPropagateTraffic.Enabled = True
        End If
    End Sub

End Class
