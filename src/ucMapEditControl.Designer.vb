<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMapEditControl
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
        Me.ErrorProviderMap = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.bs_maps = New System.Windows.Forms.BindingSource(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.lblSouth = New System.Windows.Forms.Label()
        Me.txtSouth = New System.Windows.Forms.TextBox()
        Me.lblWest = New System.Windows.Forms.Label()
        Me.txtWest = New System.Windows.Forms.TextBox()
        Me.lblNorth = New System.Windows.Forms.Label()
        Me.txtNorth = New System.Windows.Forms.TextBox()
        Me.lblEast = New System.Windows.Forms.Label()
        Me.txtEast = New System.Windows.Forms.TextBox()
        Me.lblImage = New System.Windows.Forms.Label()
        Me.txtImage = New System.Windows.Forms.TextBox()
        Me.btnBrowse = New System.Windows.Forms.Button()
        CType(Me.ErrorProviderMap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_maps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ErrorProviderMap
        '
        Me.ErrorProviderMap.ContainerControl = Me
        '
        'bs_maps
        '
        Me.bs_maps.DataSource = GetType(LAWST.clsMap)
        '
        'lblName
        '
        Me.lblName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblName.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblName, 3)
        Me.lblName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_maps, "name", True))
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Name = "lblName"
        Me.lblName.Text = "Map Name"
        '
        'lblDescription
        '
        Me.lblDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Text = "Description"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtDescription, 2)
        Me.txtDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_maps, "description", True))
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.TabIndex = 5
        '
        'lblSouth
        '
        Me.lblSouth.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSouth.AutoSize = True
        Me.lblSouth.Name = "lblSouth"
        Me.lblSouth.Text = "Southern Latitude"
        '
        'txtSouth
        '
        Me.txtSouth.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSouth.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_maps, "SouthernMostLatitude", True))
        Me.txtSouth.Name = "txtSouth"
        Me.txtSouth.TabIndex = 10
        '
        'lblWest
        '
        Me.lblWest.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblWest.AutoSize = True
        Me.lblWest.Name = "lblWest"
        Me.lblWest.Text = "Western Longitude"
        '
        'txtWest
        '
        Me.txtWest.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWest.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_maps, "WesternMostLongitude", True))
        Me.txtWest.Name = "txtWest"
        Me.txtWest.TabIndex = 11
        '
        'lblNorth
        '
        Me.lblNorth.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblNorth.AutoSize = True
        Me.lblNorth.Name = "lblNorth"
        Me.lblNorth.Text = "Northern Latitude"
        '
        'txtNorth
        '
        Me.txtNorth.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNorth.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_maps, "NorthernMostLatitude", True))
        Me.txtNorth.Name = "txtNorth"
        Me.txtNorth.TabIndex = 12
        '
        'lblEast
        '
        Me.lblEast.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEast.AutoSize = True
        Me.lblEast.Name = "lblEast"
        Me.lblEast.Text = "Eastern Longitude"
        '
        'txtEast
        '
        Me.txtEast.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEast.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_maps, "EasternMostLongitude", True))
        Me.txtEast.Name = "txtEast"
        Me.txtEast.TabIndex = 13
        '
        'lblImage
        '
        Me.lblImage.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblImage.AutoSize = True
        Me.lblImage.Name = "lblImage"
        Me.lblImage.Text = "Image File"
        '
        'txtImage
        '
        Me.txtImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtImage.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_maps, "ImageFileName", True))
        Me.txtImage.Name = "txtImage"
        Me.txtImage.TabIndex = 14
        '
        'btnBrowse
        '
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.TabIndex = 15
        Me.btnBrowse.Text = "Browse..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblName, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDescription, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDescription, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSouth, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtSouth, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblWest, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtWest, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblNorth, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNorth, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEast, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtEast, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblImage, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtImage, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.btnBrowse, 2, 6)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(540, 210)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'ucMapEditControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "ucMapEditControl"
        Me.Size = New System.Drawing.Size(540, 240)
        CType(Me.ErrorProviderMap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_maps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ErrorProviderMap As System.Windows.Forms.ErrorProvider
    Friend WithEvents bs_maps As System.Windows.Forms.BindingSource
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblSouth As System.Windows.Forms.Label
    Friend WithEvents txtSouth As System.Windows.Forms.TextBox
    Friend WithEvents lblWest As System.Windows.Forms.Label
    Friend WithEvents txtWest As System.Windows.Forms.TextBox
    Friend WithEvents lblNorth As System.Windows.Forms.Label
    Friend WithEvents txtNorth As System.Windows.Forms.TextBox
    Friend WithEvents lblEast As System.Windows.Forms.Label
    Friend WithEvents txtEast As System.Windows.Forms.TextBox
    Friend WithEvents lblImage As System.Windows.Forms.Label
    Friend WithEvents txtImage As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button

End Class
