''' <summary>
''' A user control that edits one node at a time through the bs_nodes binding source, which is
''' filled from clsMain.dataManager.Nodes by setDataSources before populate moves it onto a chosen
''' node. The domain combo lists the game-object domain enum values and writes the selection back to
''' the node's domain. A failed write-back turns the control orange, sets an error-provider message
''' and raises UserWarning. The Validated handler clears that marking. The move button toggles the
''' shared map control between node-moving and selection modes, and allowEdit switches the layout's
''' controls between editable and mostly disabled.
''' </summary>
Public Class ucNodeEditControl

    Public Event UserWarning(ByVal sender As Object, ByVal args As clsUserMessageEventArgs)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ComboDomain.DataSource = [Enum].GetValues(GetType(LAWST.Enumerations.clsEnumerations.eGameObjectDomain))
        ' OnPropertyChanged writes the domain to the node as soon as the selection changes, not
        ' only when the combo loses focus.
        Me.ComboDomain.DataBindings.Add("SelectedItem", Me.bs_nodes, "domain", True, DataSourceUpdateMode.OnPropertyChanged)
    End Sub

    Friend Sub setDataSources()
        bs_nodes.DataSource = clsMain.dataManager.Nodes
    End Sub

    Public Sub populate(ByRef node As clsNode)
        ' Setting Position moves every control bound to bs_nodes onto this node, so the node must
        ' be an item of the list bound by setDataSources.
        bs_nodes.Position = bs_nodes.IndexOf(node)
    End Sub

    Public ReadOnly Property hasChanged As Boolean
        Get
            ' Rereads the current node into the bound controls, then reports False no matter what
            ' the node holds.
            bs_nodes.ResetItem(bs_nodes.Position)
            Return False
        End Get
    End Property

    Private Sub ButtonMove_Click(sender As System.Object, e As System.EventArgs) Handles btnMove.Click
        ' The first click puts the map in MOVE_NODE mode with the current node as its object. The
        ' next click returns it to SELECTION and clears the object.
        If Not clsMain.mainForm.MapControl.MapMode = Enumerations.clsEnumerations.eMapMode.MOVE_NODE Then
            RaiseEvent UserWarning(Me, New clsUserMessageEventArgs("Click the new location on the map."))
            clsMain.mainForm.MapControl.MapMode = Enumerations.clsEnumerations.eMapMode.MOVE_NODE
            clsMain.mainForm.MapControl.CurrentObject = bs_nodes.Current
            Me.btnMove.Text = "Done"
        Else
            clsMain.mainForm.MapControl.MapMode = Enumerations.clsEnumerations.eMapMode.SELECTION
            Me.btnMove.Text = "Change Location"
            clsMain.mainForm.MapControl.CurrentObject = Nothing
        End If
    End Sub


    Private Sub BindingSourceNodes_BindingComplete(ByVal sender As System.Object, ByVal e As System.Windows.Forms.BindingCompleteEventArgs) Handles bs_nodes.BindingComplete
        ' Not binds tighter than And, so only failed updates from a control into the node are
        ' flagged, not failed formatting.
        If Not e.BindingCompleteState = Windows.Forms.BindingCompleteState.Success And e.BindingCompleteContext = BindingCompleteContext.DataSourceUpdate Then
            Dim box As Control = e.Binding.Control
            box.BackColor = Color.Orange
            ErrorProviderNode.SetError(box, e.ErrorText)
            RaiseEvent UserWarning(Me, New clsUserMessageEventArgs(e.ErrorText))
        End If
    End Sub

    Private Sub txtLatitude_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtLatitude.KeyPress
        ' Chr(13) is Enter, which moves focus to lblName so the box can be validated.
        If e.KeyChar = Chr(13) Then
            lblName.Select()
        End If
    End Sub


    Private Sub txtLongitude_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtLongitude.KeyPress
        If e.KeyChar = Chr(13) Then
            lblName.Select()
        End If
    End Sub

    Private Sub numericFormattedTextBox_Validated(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles txtLatitude.Validated, txtLongitude.Validated, ComboDomain.Validated
        ' Undoes the orange colour and error text that the BindingComplete handler set on a failed
        ' update.
        Dim box As Control = sender
        box.BackColor = SystemColors.Window
        ErrorProviderNode.SetError(box, "")
    End Sub

    Private Sub txtDescription_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtDescription.KeyPress
        If e.KeyChar = Chr(13) Then
            lblName.Select()
        End If
    End Sub

    Private Sub ComboDomain_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboDomain.SelectedIndexChanged
        lblName.Select()
    End Sub

    Public Sub resetDataBindings()
        ' False tells bound controls that only the values, not the node's properties, may have
        ' changed.
        bs_nodes.ResetBindings(False)
        Me.Refresh()
    End Sub

    Public Sub allowEdit(ByVal val As Boolean)
        If val Then
            For Each ctrl As Control In TableLayoutPanel1.Controls
                ctrl.Enabled = True
            Next
        Else
            For Each ctrl As Control In TableLayoutPanel1.Controls
                ' When editing is off, only these three controls, matched by name, stay enabled,
                ' so renaming any of them changes this behaviour.
                If ctrl.Name = "lblName" Or ctrl.Name = "txtDescription" Or ctrl.Name = "lblDescription" Then
                    ctrl.Enabled = True
                Else
                    ctrl.Enabled = False
                End If
            Next
        End If
    End Sub
End Class
