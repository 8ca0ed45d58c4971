<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMapControl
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
        Me.panelMap = New System.Windows.Forms.Panel()
        Me.cmuGobSelect = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SampleObject1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SampleObject2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblLoc1 = New System.Windows.Forms.Label()
        Me.lblLoc2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanelMain = New System.Windows.Forms.TableLayoutPanel()
        Me.flpUnitsNoLocation = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MyToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmuGobSelect.SuspendLayout()
        Me.TableLayoutPanelMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelMap
        '
        Me.panelMap.AllowDrop = True
        Me.panelMap.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelMap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TableLayoutPanelMain.SetColumnSpan(Me.panelMap, 3)
        Me.panelMap.ContextMenuStrip = Me.cmuGobSelect
        Me.panelMap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelMap.Location = New System.Drawing.Point(3, 3)
        Me.panelMap.Name = "panelMap"
        Me.panelMap.Size = New System.Drawing.Size(420, 385)
        Me.panelMap.TabIndex = 0
        '
        'cmuGobSelect
        '
        Me.cmuGobSelect.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SampleObject1ToolStripMenuItem, Me.SampleObject2ToolStripMenuItem})
        Me.cmuGobSelect.Name = "cmuGobSelect"
        Me.cmuGobSelect.Size = New System.Drawing.Size(161, 48)
        '
        'SampleObject1ToolStripMenuItem
        '
        Me.SampleObject1ToolStripMenuItem.Name = "SampleObject1ToolStripMenuItem"
        Me.SampleObject1ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.SampleObject1ToolStripMenuItem.Text = "Sample Object 1"
        '
        'SampleObject2ToolStripMenuItem
        '
        Me.SampleObject2ToolStripMenuItem.Name = "SampleObject2ToolStripMenuItem"
        Me.SampleObject2ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.SampleObject2ToolStripMenuItem.Text = "Sample Object 2"
        '
        'lblLoc1
        '
        Me.lblLoc1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLoc1.AutoSize = True
        Me.lblLoc1.Location = New System.Drawing.Point(145, 396)
        Me.lblLoc1.Name = "lblLoc1"
        Me.lblLoc1.Size = New System.Drawing.Size(136, 13)
        Me.lblLoc1.TabIndex = 1
        Me.lblLoc1.Text = "Latitude:"
        '
        'lblLoc2
        '
        Me.lblLoc2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLoc2.AutoSize = True
        Me.lblLoc2.Location = New System.Drawing.Point(287, 396)
        Me.lblLoc2.Name = "lblLoc2"
        Me.lblLoc2.Size = New System.Drawing.Size(136, 13)
        Me.lblLoc2.TabIndex = 2
        Me.lblLoc2.Text = "Longitude:"
        '
        'TableLayoutPanelMain
        '
        Me.TableLayoutPanelMain.ColumnCount = 3
        Me.TableLayoutPanelMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanelMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanelMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanelMain.Controls.Add(Me.flpUnitsNoLocation, 0, 2)
        Me.TableLayoutPanelMain.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanelMain.Controls.Add(Me.panelMap, 0, 0)
        Me.TableLayoutPanelMain.Controls.Add(Me.lblLoc1, 1, 1)
        Me.TableLayoutPanelMain.Controls.Add(Me.lblLoc2, 2, 1)
        Me.TableLayoutPanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanelMain.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanelMain.Name = "TableLayoutPanelMain"
        Me.TableLayoutPanelMain.RowCount = 3
        Me.TableLayoutPanelMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanelMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.TableLayoutPanelMain.Size = New System.Drawing.Size(426, 463)
        Me.TableLayoutPanelMain.TabIndex = 3
        '
        'flpUnitsNoLocation
        '
        Me.flpUnitsNoLocation.AllowDrop = True
        Me.flpUnitsNoLocation.AutoScroll = True
        Me.flpUnitsNoLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanelMain.SetColumnSpan(Me.flpUnitsNoLocation, 3)
        Me.flpUnitsNoLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpUnitsNoLocation.Location = New System.Drawing.Point(3, 418)
        Me.flpUnitsNoLocation.Name = "flpUnitsNoLocation"
        Me.flpUnitsNoLocation.Size = New System.Drawing.Size(420, 42)
        Me.flpUnitsNoLocation.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 396)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Items with no location:"
        '
        'MyToolTip
        '
        Me.MyToolTip.AutomaticDelay = 750
        Me.MyToolTip.IsBalloon = True
        '
        'ucMapControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanelMain)
        Me.DoubleBuffered = True
        Me.Name = "ucMapControl"
        Me.Size = New System.Drawing.Size(426, 463)
        Me.cmuGobSelect.ResumeLayout(False)
        Me.TableLayoutPanelMain.ResumeLayout(False)
        Me.TableLayoutPanelMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelMap As System.Windows.Forms.Panel
    Friend WithEvents lblLoc1 As System.Windows.Forms.Label
    Friend WithEvents lblLoc2 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanelMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents flpUnitsNoLocation As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MyToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents cmuGobSelect As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SampleObject1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SampleObject2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
