<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucLogNodeEditControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucLogNodeEditControl))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.supplyTypeDataGridView = New System.Windows.Forms.DataGridView()
        Me.supplyType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.supplyingLogNode = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.storageCapacity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.throughput = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.incrementQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.transAssetDataGridView = New System.Windows.Forms.DataGridView()
        Me.transAssetType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chkIsOpen = New System.Windows.Forms.CheckBox()
        Me.lblIsOpen = New System.Windows.Forms.Label()
        Me.btnPropagateIsOpen = New System.Windows.Forms.Button()
        Me.btnPropagateSupplyInfo = New System.Windows.Forms.Button()
        Me.btnPropagateTransAssetInfo = New System.Windows.Forms.Button()
        Me.ErrorProviderLogNode = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.bs_logNodes = New System.Windows.Forms.BindingSource(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.supplyTypeDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.transAssetDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProviderLogNode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_logNodes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.supplyTypeDataGridView, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.transAssetDataGridView, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.chkIsOpen, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblIsOpen, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPropagateIsOpen, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPropagateSupplyInfo, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPropagateTransAssetInfo, 2, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.MinimumSize = New System.Drawing.Size(529, 420)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 210.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(529, 420)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'supplyTypeDataGridView
        '
        Me.supplyTypeDataGridView.AllowUserToAddRows = False
        Me.supplyTypeDataGridView.AllowUserToDeleteRows = False
        Me.supplyTypeDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.supplyTypeDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.supplyTypeDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.supplyType, Me.supplyingLogNode, Me.storageCapacity, Me.throughput, Me.incrementQty})
        Me.TableLayoutPanel1.SetColumnSpan(Me.supplyTypeDataGridView, 2)
        Me.supplyTypeDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.supplyTypeDataGridView.Location = New System.Drawing.Point(3, 243)
        Me.supplyTypeDataGridView.Name = "supplyTypeDataGridView"
        Me.supplyTypeDataGridView.Size = New System.Drawing.Size(493, 84)
        Me.supplyTypeDataGridView.TabIndex = 46
        '
        'supplyType
        '
        Me.supplyType.FillWeight = 25.0!
        Me.supplyType.HeaderText = "Supply Type"
        Me.supplyType.Name = "supplyType"
        Me.supplyType.ReadOnly = True
        '
        'supplyingLogNode
        '
        Me.supplyingLogNode.FillWeight = 30.0!
        Me.supplyingLogNode.HeaderText = "Supplying Log Node"
        Me.supplyingLogNode.Name = "supplyingLogNode"
        '
        'storageCapacity
        '
        Me.storageCapacity.FillWeight = 20.0!
        Me.storageCapacity.HeaderText = "Storage Capacity"
        Me.storageCapacity.Name = "storageCapacity"
        Me.storageCapacity.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.storageCapacity.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'throughput
        '
        Me.throughput.FillWeight = 20.0!
        Me.throughput.HeaderText = "Throughput Limit"
        Me.throughput.Name = "throughput"
        '
        'incrementQty
        '
        Me.incrementQty.FillWeight = 20.0!
        Me.incrementQty.HeaderText = "Increment Quantity"
        Me.incrementQty.Name = "incrementQty"
        '
        'transAssetDataGridView
        '
        Me.transAssetDataGridView.AllowUserToAddRows = False
        Me.transAssetDataGridView.AllowUserToDeleteRows = False
        Me.transAssetDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.transAssetDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.transAssetDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.transAssetDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.transAssetType, Me.quantity})
        Me.TableLayoutPanel1.SetColumnSpan(Me.transAssetDataGridView, 2)
        Me.transAssetDataGridView.Location = New System.Drawing.Point(3, 333)
        Me.transAssetDataGridView.Name = "transAssetDataGridView"
        Me.transAssetDataGridView.Size = New System.Drawing.Size(493, 84)
        Me.transAssetDataGridView.TabIndex = 45
        '
        'transAssetType
        '
        Me.transAssetType.HeaderText = "Transportation Asset Type"
        Me.transAssetType.Name = "transAssetType"
        Me.transAssetType.ReadOnly = True
        '
        'quantity
        '
        Me.quantity.HeaderText = "Quantity"
        Me.quantity.Name = "quantity"
        '
        'chkIsOpen
        '
        Me.chkIsOpen.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkIsOpen.AutoSize = True
        Me.chkIsOpen.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.bs_logNodes, "isOpen", True))
        Me.chkIsOpen.Location = New System.Drawing.Point(454, 218)
        Me.chkIsOpen.Name = "chkIsOpen"
        Me.chkIsOpen.Size = New System.Drawing.Size(15, 14)
        Me.chkIsOpen.TabIndex = 35
        Me.chkIsOpen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIsOpen.UseVisualStyleBackColor = True
        '
        'lblIsOpen
        '
        Me.lblIsOpen.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblIsOpen.AutoSize = True
        Me.lblIsOpen.Location = New System.Drawing.Point(377, 218)
        Me.lblIsOpen.Name = "lblIsOpen"
        Me.lblIsOpen.Size = New System.Drawing.Size(44, 13)
        Me.lblIsOpen.TabIndex = 47
        Me.lblIsOpen.Text = "Is Open"
        Me.lblIsOpen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPropagateIsOpen
        '
        Me.btnPropagateIsOpen.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPropagateIsOpen.BackgroundImage = CType(resources.GetObject("btnPropagateIsOpen.BackgroundImage"), System.Drawing.Image)
        Me.btnPropagateIsOpen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPropagateIsOpen.Location = New System.Drawing.Point(502, 213)
        Me.btnPropagateIsOpen.Name = "btnPropagateIsOpen"
        Me.btnPropagateIsOpen.Size = New System.Drawing.Size(24, 24)
        Me.btnPropagateIsOpen.TabIndex = 50
        Me.btnPropagateIsOpen.UseVisualStyleBackColor = True
        '
        'btnPropagateSupplyInfo
        '
        Me.btnPropagateSupplyInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPropagateSupplyInfo.BackgroundImage = CType(resources.GetObject("btnPropagateSupplyInfo.BackgroundImage"), System.Drawing.Image)
        Me.btnPropagateSupplyInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPropagateSupplyInfo.Location = New System.Drawing.Point(502, 273)
        Me.btnPropagateSupplyInfo.Name = "btnPropagateSupplyInfo"
        Me.btnPropagateSupplyInfo.Size = New System.Drawing.Size(24, 24)
        Me.btnPropagateSupplyInfo.TabIndex = 51
        Me.btnPropagateSupplyInfo.UseVisualStyleBackColor = True
        '
        'btnPropagateTransAssetInfo
        '
        Me.btnPropagateTransAssetInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPropagateTransAssetInfo.BackgroundImage = CType(resources.GetObject("btnPropagateTransAssetInfo.BackgroundImage"), System.Drawing.Image)
        Me.btnPropagateTransAssetInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPropagateTransAssetInfo.Location = New System.Drawing.Point(502, 363)
        Me.btnPropagateTransAssetInfo.Name = "btnPropagateTransAssetInfo"
        Me.btnPropagateTransAssetInfo.Size = New System.Drawing.Size(24, 24)
        Me.btnPropagateTransAssetInfo.TabIndex = 52
        Me.btnPropagateTransAssetInfo.UseVisualStyleBackColor = True
        '
        'ErrorProviderLogNode
        '
        Me.ErrorProviderLogNode.ContainerControl = Me
        '
        'bs_logNodes
        '
        Me.bs_logNodes.DataSource = GetType(LAWST.clsLogNode)
        '
        'ucLogNodeEditControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "ucLogNodeEditControl"
        Me.Size = New System.Drawing.Size(529, 420)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.supplyTypeDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.transAssetDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProviderLogNode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_logNodes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents bs_logNodes As System.Windows.Forms.BindingSource
    Friend WithEvents ErrorProviderLogNode As System.Windows.Forms.ErrorProvider
    Friend WithEvents supplyTypeDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents transAssetDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents supplyType As DataGridViewTextBoxColumn
    Friend WithEvents supplyingLogNode As DataGridViewComboBoxColumn
    Friend WithEvents storageCapacity As DataGridViewTextBoxColumn
    Friend WithEvents throughput As DataGridViewTextBoxColumn
    Friend WithEvents incrementQty As DataGridViewTextBoxColumn
    Friend WithEvents transAssetType As DataGridViewTextBoxColumn
    Friend WithEvents quantity As DataGridViewTextBoxColumn
    Friend WithEvents chkIsOpen As System.Windows.Forms.CheckBox
    Friend WithEvents lblIsOpen As System.Windows.Forms.Label
    Friend WithEvents btnPropagateIsOpen As System.Windows.Forms.Button
    Friend WithEvents btnPropagateSupplyInfo As System.Windows.Forms.Button
    Friend WithEvents btnPropagateTransAssetInfo As System.Windows.Forms.Button
End Class
