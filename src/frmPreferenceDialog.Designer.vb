<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreferenceDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UcPenBuilderRoad = New LAWST.ucPenBuilder()
        Me.UcPenBuilderSealane = New LAWST.ucPenBuilder()
        Me.UcPenBuilderPipeline = New LAWST.ucPenBuilder()
        Me.UcPenBuilderLogTree = New LAWST.ucPenBuilder()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBoxSupplyType = New System.Windows.Forms.ComboBox()
        Me.UcBrushBuilderLand = New LAWST.ucBrushBuilder()
        Me.UcBrushBuilderSea = New LAWST.ucBrushBuilder()
        Me.UcBrushBuilderShore = New LAWST.ucBrushBuilder()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nudBrushSize = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxRiskZero = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.nudBrushSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 286.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UcPenBuilderRoad, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.UcPenBuilderSealane, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.UcPenBuilderPipeline, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.UcPenBuilderLogTree, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.ComboBoxSupplyType, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.UcBrushBuilderLand, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.UcBrushBuilderSea, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.UcBrushBuilderShore, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.nudBrushSize, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonOk, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBoxRiskZero, 1, 10)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 12
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(459, 440)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Choose display styles"
        '
        'UcPenBuilderRoad
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.UcPenBuilderRoad, 2)
        Me.UcPenBuilderRoad.labelText = "Roads"
        Me.UcPenBuilderRoad.Location = New System.Drawing.Point(3, 33)
        Me.UcPenBuilderRoad.Name = "UcPenBuilderRoad"
        Me.UcPenBuilderRoad.Size = New System.Drawing.Size(400, 24)
        Me.UcPenBuilderRoad.TabIndex = 1
        Me.UcPenBuilderRoad.thePen = Nothing
        '
        'UcPenBuilderSealane
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.UcPenBuilderSealane, 2)
        Me.UcPenBuilderSealane.labelText = "Sea Lanes"
        Me.UcPenBuilderSealane.Location = New System.Drawing.Point(3, 63)
        Me.UcPenBuilderSealane.Name = "UcPenBuilderSealane"
        Me.UcPenBuilderSealane.Size = New System.Drawing.Size(400, 24)
        Me.UcPenBuilderSealane.TabIndex = 2
        Me.UcPenBuilderSealane.thePen = Nothing
        '
        'UcPenBuilderPipeline
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.UcPenBuilderPipeline, 2)
        Me.UcPenBuilderPipeline.labelText = "Pipelines"
        Me.UcPenBuilderPipeline.Location = New System.Drawing.Point(3, 93)
        Me.UcPenBuilderPipeline.Name = "UcPenBuilderPipeline"
        Me.UcPenBuilderPipeline.Size = New System.Drawing.Size(400, 24)
        Me.UcPenBuilderPipeline.TabIndex = 3
        Me.UcPenBuilderPipeline.thePen = Nothing
        '
        'UcPenBuilderLogTree
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.UcPenBuilderLogTree, 2)
        Me.UcPenBuilderLogTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcPenBuilderLogTree.labelText = "{Choose Supply Type}"
        Me.UcPenBuilderLogTree.Location = New System.Drawing.Point(3, 153)
        Me.UcPenBuilderLogTree.Name = "UcPenBuilderLogTree"
        Me.UcPenBuilderLogTree.Size = New System.Drawing.Size(453, 24)
        Me.UcPenBuilderLogTree.TabIndex = 4
        Me.UcPenBuilderLogTree.thePen = Nothing
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(159, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Logistics network by supply type"
        '
        'ComboBoxSupplyType
        '
        Me.ComboBoxSupplyType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ComboBoxSupplyType.FormattingEnabled = True
        Me.ComboBoxSupplyType.Location = New System.Drawing.Point(176, 124)
        Me.ComboBoxSupplyType.Name = "ComboBoxSupplyType"
        Me.ComboBoxSupplyType.Size = New System.Drawing.Size(199, 21)
        Me.ComboBoxSupplyType.TabIndex = 6
        '
        'UcBrushBuilderLand
        '
        Me.UcBrushBuilderLand.brushSize = 3
        Me.TableLayoutPanel1.SetColumnSpan(Me.UcBrushBuilderLand, 2)
        Me.UcBrushBuilderLand.labelText = "Land Node"
        Me.UcBrushBuilderLand.Location = New System.Drawing.Point(3, 183)
        Me.UcBrushBuilderLand.Name = "UcBrushBuilderLand"
        Me.UcBrushBuilderLand.Size = New System.Drawing.Size(400, 24)
        Me.UcBrushBuilderLand.TabIndex = 8
        Me.UcBrushBuilderLand.theBrush = Nothing
        '
        'UcBrushBuilderSea
        '
        Me.UcBrushBuilderSea.brushSize = 3
        Me.TableLayoutPanel1.SetColumnSpan(Me.UcBrushBuilderSea, 2)
        Me.UcBrushBuilderSea.labelText = "Sea Node"
        Me.UcBrushBuilderSea.Location = New System.Drawing.Point(3, 213)
        Me.UcBrushBuilderSea.Name = "UcBrushBuilderSea"
        Me.UcBrushBuilderSea.Size = New System.Drawing.Size(400, 24)
        Me.UcBrushBuilderSea.TabIndex = 9
        Me.UcBrushBuilderSea.theBrush = Nothing
        '
        'UcBrushBuilderShore
        '
        Me.UcBrushBuilderShore.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.UcBrushBuilderShore.brushSize = 3
        Me.TableLayoutPanel1.SetColumnSpan(Me.UcBrushBuilderShore, 2)
        Me.UcBrushBuilderShore.labelText = "Shore Node"
        Me.UcBrushBuilderShore.Location = New System.Drawing.Point(3, 243)
        Me.UcBrushBuilderShore.Name = "UcBrushBuilderShore"
        Me.UcBrushBuilderShore.Size = New System.Drawing.Size(400, 24)
        Me.UcBrushBuilderShore.TabIndex = 10
        Me.UcBrushBuilderShore.theBrush = Nothing
        '
        'ButtonOk
        '
        Me.ButtonOk.Location = New System.Drawing.Point(3, 333)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOk.TabIndex = 7
        Me.ButtonOk.Text = "Okay"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 278)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Node Size"
        '
        'nudBrushSize
        '
        Me.nudBrushSize.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.nudBrushSize.Location = New System.Drawing.Point(176, 275)
        Me.nudBrushSize.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudBrushSize.Name = "nudBrushSize"
        Me.nudBrushSize.Size = New System.Drawing.Size(120, 20)
        Me.nudBrushSize.TabIndex = 12
        Me.nudBrushSize.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 308)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Zero risk utilization"
        '
        'TextBoxRiskZero
        '
        Me.TextBoxRiskZero.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TextBoxRiskZero.Location = New System.Drawing.Point(176, 305)
        Me.TextBoxRiskZero.Name = "TextBoxRiskZero"
        Me.TextBoxRiskZero.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxRiskZero.TabIndex = 14
        '
        'frmPreferenceDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(483, 454)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmPreferenceDialog"
        Me.Text = "Preferences"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.nudBrushSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UcPenBuilderRoad As LAWST.ucPenBuilder
    Friend WithEvents UcPenBuilderSealane As LAWST.ucPenBuilder
    Friend WithEvents UcPenBuilderPipeline As LAWST.ucPenBuilder
    Friend WithEvents UcPenBuilderLogTree As LAWST.ucPenBuilder
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSupplyType As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents UcBrushBuilderLand As LAWST.ucBrushBuilder
    Friend WithEvents UcBrushBuilderSea As LAWST.ucBrushBuilder
    Friend WithEvents UcBrushBuilderShore As LAWST.ucBrushBuilder
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nudBrushSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRiskZero As System.Windows.Forms.TextBox
End Class
