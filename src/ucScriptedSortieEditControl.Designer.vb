<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucScriptedSortieEditControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelHeader = New System.Windows.Forms.Label()
        Me.bs_scriptedSorties = New System.Windows.Forms.BindingSource(Me.components)
        Me.LabelDay = New System.Windows.Forms.Label()
        Me.LabelTransport = New System.Windows.Forms.Label()
        Me.LabelFrom = New System.Windows.Forms.Label()
        Me.LabelTo = New System.Windows.Forms.Label()
        Me.LabelSupplyType = New System.Windows.Forms.Label()
        Me.LabelAmount = New System.Windows.Forms.Label()
        Me.LabelCapacity = New System.Windows.Forms.Label()
        Me.LabelSorties = New System.Windows.Forms.Label()
        Me.nudDay = New System.Windows.Forms.NumericUpDown()
        Me.cboTransport = New System.Windows.Forms.ComboBox()
        Me.bs_transAssetTypes = New System.Windows.Forms.BindingSource(Me.components)
        Me.cboToUnit = New System.Windows.Forms.ComboBox()
        Me.bs_units = New System.Windows.Forms.BindingSource(Me.components)
        Me.cboFromLog = New System.Windows.Forms.ComboBox()
        Me.bs_logNodes = New System.Windows.Forms.BindingSource(Me.components)
        Me.cboSupplyType = New System.Windows.Forms.ComboBox()
        Me.bs_supplyTypes = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.LabelDesc = New System.Windows.Forms.Label()
        Me.txtRationale = New System.Windows.Forms.TextBox()
        Me.ErrorProviderScriptedSorties = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.bs_scriptedSorties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_transAssetTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_units, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_logNodes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_supplyTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProviderScriptedSorties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LabelHeader, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelDay, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelTransport, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelFrom, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelTo, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelSupplyType, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelAmount, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelCapacity, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelSorties, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.nudDay, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cboTransport, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cboToUnit, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cboFromLog, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cboSupplyType, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAmount, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelDesc, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtRationale, 1, 5)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(474, 201)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'LabelHeader
        '
        Me.LabelHeader.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelHeader.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.LabelHeader, 4)
        Me.LabelHeader.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_scriptedSorties, "Name", True))
        Me.LabelHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeader.Location = New System.Drawing.Point(3, 6)
        Me.LabelHeader.Name = "LabelHeader"
        Me.LabelHeader.Size = New System.Drawing.Size(105, 18)
        Me.LabelHeader.TabIndex = 0
        Me.LabelHeader.Text = "Scripted Sortie"
        '
        'bs_scriptedSorties
        '
        Me.bs_scriptedSorties.DataSource = GetType(LAWST.clsScriptedSortie)
        '
        'LabelDay
        '
        Me.LabelDay.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelDay.AutoSize = True
        Me.LabelDay.Location = New System.Drawing.Point(3, 38)
        Me.LabelDay.Name = "LabelDay"
        Me.LabelDay.Size = New System.Drawing.Size(26, 13)
        Me.LabelDay.TabIndex = 1
        Me.LabelDay.Text = "Day"
        '
        'LabelTransport
        '
        Me.LabelTransport.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelTransport.AutoSize = True
        Me.LabelTransport.Location = New System.Drawing.Point(239, 38)
        Me.LabelTransport.Name = "LabelTransport"
        Me.LabelTransport.Size = New System.Drawing.Size(79, 13)
        Me.LabelTransport.TabIndex = 2
        Me.LabelTransport.Text = "Transport Type"
        '
        'LabelFrom
        '
        Me.LabelFrom.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelFrom.AutoSize = True
        Me.LabelFrom.Location = New System.Drawing.Point(3, 68)
        Me.LabelFrom.Name = "LabelFrom"
        Me.LabelFrom.Size = New System.Drawing.Size(80, 13)
        Me.LabelFrom.TabIndex = 3
        Me.LabelFrom.Text = "From Log Node"
        '
        'LabelTo
        '
        Me.LabelTo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelTo.AutoSize = True
        Me.LabelTo.Location = New System.Drawing.Point(239, 68)
        Me.LabelTo.Name = "LabelTo"
        Me.LabelTo.Size = New System.Drawing.Size(94, 13)
        Me.LabelTo.TabIndex = 4
        Me.LabelTo.Text = "To Unit/Log Node"
        '
        'LabelSupplyType
        '
        Me.LabelSupplyType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelSupplyType.AutoSize = True
        Me.LabelSupplyType.Location = New System.Drawing.Point(3, 98)
        Me.LabelSupplyType.Name = "LabelSupplyType"
        Me.LabelSupplyType.Size = New System.Drawing.Size(62, 13)
        Me.LabelSupplyType.TabIndex = 5
        Me.LabelSupplyType.Text = "Supply type"
        '
        'LabelAmount
        '
        Me.LabelAmount.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelAmount.AutoSize = True
        Me.LabelAmount.Location = New System.Drawing.Point(239, 98)
        Me.LabelAmount.Name = "LabelAmount"
        Me.LabelAmount.Size = New System.Drawing.Size(43, 13)
        Me.LabelAmount.TabIndex = 6
        Me.LabelAmount.Text = "Amount"
        '
        'LabelCapacity
        '
        Me.LabelCapacity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelCapacity.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.LabelCapacity, 2)
        Me.LabelCapacity.Location = New System.Drawing.Point(3, 128)
        Me.LabelCapacity.Name = "LabelCapacity"
        Me.LabelCapacity.Size = New System.Drawing.Size(56, 13)
        Me.LabelCapacity.TabIndex = 7
        Me.LabelCapacity.Text = "capacity..."
        '
        'LabelSorties
        '
        Me.LabelSorties.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelSorties.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.LabelSorties, 2)
        Me.LabelSorties.Location = New System.Drawing.Point(239, 128)
        Me.LabelSorties.Name = "LabelSorties"
        Me.LabelSorties.Size = New System.Drawing.Size(46, 13)
        Me.LabelSorties.TabIndex = 8
        Me.LabelSorties.Text = "sorties..."
        '
        'nudDay
        '
        Me.nudDay.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.nudDay.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bs_scriptedSorties, "Day", True))
        Me.nudDay.Location = New System.Drawing.Point(121, 35)
        Me.nudDay.Name = "nudDay"
        Me.nudDay.Size = New System.Drawing.Size(112, 20)
        Me.nudDay.TabIndex = 9
        '
        'cboTransport
        '
        Me.cboTransport.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTransport.DataSource = Me.bs_transAssetTypes
        Me.cboTransport.DisplayMember = "Name"
        Me.cboTransport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTransport.FormattingEnabled = True
        Me.cboTransport.Location = New System.Drawing.Point(357, 34)
        Me.cboTransport.Name = "cboTransport"
        Me.cboTransport.Size = New System.Drawing.Size(114, 21)
        Me.cboTransport.TabIndex = 10
        '
        'bs_transAssetTypes
        '
        Me.bs_transAssetTypes.DataSource = GetType(LAWST.clsTransportationAssetType)
        '
        'cboToUnit
        '
        Me.cboToUnit.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboToUnit.DataSource = Me.bs_units
        Me.cboToUnit.DisplayMember = "Name"
        Me.cboToUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboToUnit.FormattingEnabled = True
        Me.cboToUnit.Location = New System.Drawing.Point(357, 64)
        Me.cboToUnit.Name = "cboToUnit"
        Me.cboToUnit.Size = New System.Drawing.Size(114, 21)
        Me.cboToUnit.TabIndex = 12
        '
        'bs_units
        '
        Me.bs_units.DataSource = GetType(LAWST.clsUnit)
        '
        'cboFromLog
        '
        Me.cboFromLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboFromLog.DataSource = Me.bs_logNodes
        Me.cboFromLog.DisplayMember = "Name"
        Me.cboFromLog.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFromLog.FormattingEnabled = True
        Me.cboFromLog.Location = New System.Drawing.Point(121, 64)
        Me.cboFromLog.Name = "cboFromLog"
        Me.cboFromLog.Size = New System.Drawing.Size(112, 21)
        Me.cboFromLog.TabIndex = 13
        '
        'bs_logNodes
        '
        Me.bs_logNodes.DataSource = GetType(LAWST.clsLogNode)
        '
        'cboSupplyType
        '
        Me.cboSupplyType.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSupplyType.DataSource = Me.bs_supplyTypes
        Me.cboSupplyType.DisplayMember = "Name"
        Me.cboSupplyType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSupplyType.FormattingEnabled = True
        Me.cboSupplyType.Location = New System.Drawing.Point(121, 94)
        Me.cboSupplyType.Name = "cboSupplyType"
        Me.cboSupplyType.Size = New System.Drawing.Size(112, 21)
        Me.cboSupplyType.TabIndex = 14
        '
        'bs_supplyTypes
        '
        Me.bs_supplyTypes.DataSource = GetType(LAWST.clsSupplyType)
        '
        'txtAmount
        '
        Me.txtAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAmount.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_scriptedSorties, "SupplyQty", True))
        Me.txtAmount.Location = New System.Drawing.Point(357, 95)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(114, 20)
        Me.txtAmount.TabIndex = 15
        '
        'LabelDesc
        '
        Me.LabelDesc.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelDesc.AutoSize = True
        Me.LabelDesc.Location = New System.Drawing.Point(3, 158)
        Me.LabelDesc.Name = "LabelDesc"
        Me.LabelDesc.Size = New System.Drawing.Size(52, 13)
        Me.LabelDesc.TabIndex = 16
        Me.LabelDesc.Text = "Rationale"
        '
        'txtRationale
        '
        Me.txtRationale.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtRationale, 3)
        Me.txtRationale.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_scriptedSorties, "Description", True))
        Me.txtRationale.Location = New System.Drawing.Point(121, 153)
        Me.txtRationale.Multiline = True
        Me.txtRationale.Name = "txtRationale"
        Me.txtRationale.Size = New System.Drawing.Size(350, 24)
        Me.txtRationale.TabIndex = 17
        '
        'ErrorProviderScriptedSorties
        '
        Me.ErrorProviderScriptedSorties.ContainerControl = Me
        '
        'ucScriptedSortieEditControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "ucScriptedSortieEditControl"
        Me.Size = New System.Drawing.Size(474, 201)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.bs_scriptedSorties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_transAssetTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_units, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_logNodes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_supplyTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProviderScriptedSorties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelHeader As System.Windows.Forms.Label
    Friend WithEvents LabelDay As System.Windows.Forms.Label
    Friend WithEvents LabelTransport As System.Windows.Forms.Label
    Friend WithEvents LabelFrom As System.Windows.Forms.Label
    Friend WithEvents LabelTo As System.Windows.Forms.Label
    Friend WithEvents LabelSupplyType As System.Windows.Forms.Label
    Friend WithEvents LabelAmount As System.Windows.Forms.Label
    Friend WithEvents LabelCapacity As System.Windows.Forms.Label
    Friend WithEvents LabelSorties As System.Windows.Forms.Label
    Friend WithEvents nudDay As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboTransport As System.Windows.Forms.ComboBox
    Friend WithEvents cboToUnit As System.Windows.Forms.ComboBox
    Friend WithEvents cboFromLog As System.Windows.Forms.ComboBox
    Friend WithEvents cboSupplyType As System.Windows.Forms.ComboBox
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents bs_units As System.Windows.Forms.BindingSource
    Friend WithEvents bs_transAssetTypes As System.Windows.Forms.BindingSource
    Friend WithEvents bs_logNodes As System.Windows.Forms.BindingSource
    Friend WithEvents bs_supplyTypes As System.Windows.Forms.BindingSource
    Friend WithEvents bs_scriptedSorties As System.Windows.Forms.BindingSource
    Friend WithEvents ErrorProviderScriptedSorties As System.Windows.Forms.ErrorProvider
    Friend WithEvents LabelDesc As System.Windows.Forms.Label
    Friend WithEvents txtRationale As System.Windows.Forms.TextBox
End Class
