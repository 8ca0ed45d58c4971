<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucSupplyTypeEditControl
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
        Me.lblName = New System.Windows.Forms.Label()
        Me.bs_supplyTypes = New System.Windows.Forms.BindingSource(Me.components)
        Me.comboSupplyClass = New System.Windows.Forms.ComboBox()
        Me.lblSupplyClass = New System.Windows.Forms.Label()
        Me.lblWtPerVol = New System.Windows.Forms.Label()
        Me.lblIsLiquid = New System.Windows.Forms.Label()
        Me.chkIsLiquid = New System.Windows.Forms.CheckBox()
        Me.txtWtPerVol = New System.Windows.Forms.TextBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.lblUnitDescription = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.bs_supplyTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.comboSupplyClass, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSupplyClass, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblWtPerVol, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblIsLiquid, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkIsLiquid, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtWtPerVol, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDescription, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblUnitDescription, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(489, 283)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblName.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblName, 2)
        Me.lblName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_supplyTypes, "name", True))
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(125, 6)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(148, 18)
        Me.lblName.TabIndex = 1
        Me.lblName.Text = "Supply Type Name"
        '
        'bs_supplyTypes
        '
        Me.bs_supplyTypes.DataSource = GetType(LAWST.Collections.clsSupplyTypeCollection)
        '
        'comboSupplyClass
        '
        Me.comboSupplyClass.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.comboSupplyClass.FormattingEnabled = True
        Me.comboSupplyClass.Location = New System.Drawing.Point(125, 34)
        Me.comboSupplyClass.Name = "comboSupplyClass"
        Me.comboSupplyClass.Size = New System.Drawing.Size(116, 21)
        Me.comboSupplyClass.TabIndex = 31
        '
        'lblSupplyClass
        '
        Me.lblSupplyClass.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSupplyClass.AutoSize = True
        Me.lblSupplyClass.Location = New System.Drawing.Point(3, 38)
        Me.lblSupplyClass.Name = "lblSupplyClass"
        Me.lblSupplyClass.Size = New System.Drawing.Size(67, 13)
        Me.lblSupplyClass.TabIndex = 32
        Me.lblSupplyClass.Text = "Supply Class"
        '
        'lblWtPerVol
        '
        Me.lblWtPerVol.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblWtPerVol.AutoSize = True
        Me.lblWtPerVol.Location = New System.Drawing.Point(247, 68)
        Me.lblWtPerVol.Name = "lblWtPerVol"
        Me.lblWtPerVol.Size = New System.Drawing.Size(94, 13)
        Me.lblWtPerVol.TabIndex = 34
        Me.lblWtPerVol.Text = "Kilograms Per Liter"
        '
        'lblIsLiquid
        '
        Me.lblIsLiquid.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblIsLiquid.AutoSize = True
        Me.lblIsLiquid.Location = New System.Drawing.Point(3, 68)
        Me.lblIsLiquid.Name = "lblIsLiquid"
        Me.lblIsLiquid.Size = New System.Drawing.Size(52, 13)
        Me.lblIsLiquid.TabIndex = 33
        Me.lblIsLiquid.Text = "Is Liquid?"
        '
        'chkIsLiquid
        '
        Me.chkIsLiquid.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkIsLiquid.AutoSize = True
        Me.chkIsLiquid.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.bs_supplyTypes, "isLiquid", True))
        Me.chkIsLiquid.Location = New System.Drawing.Point(226, 68)
        Me.chkIsLiquid.Name = "chkIsLiquid"
        Me.chkIsLiquid.Size = New System.Drawing.Size(15, 14)
        Me.chkIsLiquid.TabIndex = 36
        Me.chkIsLiquid.UseVisualStyleBackColor = True
        '
        'txtWtPerVol
        '
        Me.txtWtPerVol.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWtPerVol.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_supplyTypes, "kilogramsPerLiter", True))
        Me.txtWtPerVol.Location = New System.Drawing.Point(369, 65)
        Me.txtWtPerVol.Name = "txtWtPerVol"
        Me.txtWtPerVol.Size = New System.Drawing.Size(117, 20)
        Me.txtWtPerVol.TabIndex = 38
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtDescription, 3)
        Me.txtDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_supplyTypes, "description", True))
        Me.txtDescription.Location = New System.Drawing.Point(125, 93)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(361, 24)
        Me.txtDescription.TabIndex = 29
        '
        'lblUnitDescription
        '
        Me.lblUnitDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUnitDescription.AutoSize = True
        Me.lblUnitDescription.Location = New System.Drawing.Point(3, 98)
        Me.lblUnitDescription.Name = "lblUnitDescription"
        Me.lblUnitDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblUnitDescription.TabIndex = 30
        Me.lblUnitDescription.Text = "Description"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 18)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Supply Type"
        '
        'ucSupplyTypeEditControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "ucSupplyTypeEditControl"
        Me.Size = New System.Drawing.Size(489, 283)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.bs_supplyTypes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents bs_supplyTypes As System.Windows.Forms.BindingSource
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblUnitDescription As System.Windows.Forms.Label
    Friend WithEvents comboSupplyClass As System.Windows.Forms.ComboBox
    Friend WithEvents lblSupplyClass As System.Windows.Forms.Label
    Friend WithEvents lblIsLiquid As System.Windows.Forms.Label
    Friend WithEvents lblWtPerVol As System.Windows.Forms.Label
    Friend WithEvents chkIsLiquid As System.Windows.Forms.CheckBox
    Friend WithEvents txtWtPerVol As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
