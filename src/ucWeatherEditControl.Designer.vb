<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucWeatherEditControl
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
        Me.weatherDataGridView = New System.Windows.Forms.DataGridView()
        Me.month = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.day = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.seaState = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.weatherState = New System.Windows.Forms.DataGridViewComboBoxColumn()
        CType(Me.weatherDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'weatherDataGridView
        '
        Me.weatherDataGridView.AllowUserToAddRows = False
        Me.weatherDataGridView.AllowUserToDeleteRows = False
        Me.weatherDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.weatherDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.weatherDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.month, Me.day, Me.seaState, Me.weatherState})
        Me.weatherDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.weatherDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.weatherDataGridView.Name = "weatherDataGridView"
        Me.weatherDataGridView.Size = New System.Drawing.Size(489, 283)
        Me.weatherDataGridView.TabIndex = 0
        '
        'month
        '
        Me.month.HeaderText = "Month"
        Me.month.Name = "month"
        Me.month.ReadOnly = True
        '
        'day
        '
        Me.day.HeaderText = "Day"
        Me.day.Name = "day"
        Me.day.ReadOnly = True
        '
        'seaState
        '
        Me.seaState.HeaderText = "Sea State"
        Me.seaState.Name = "seaState"
        Me.seaState.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.seaState.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'weatherState
        '
        Me.weatherState.HeaderText = "Weather State"
        Me.weatherState.Name = "weatherState"
        '
        'ucWeatherEditControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.weatherDataGridView)
        Me.Name = "ucWeatherEditControl"
        Me.Size = New System.Drawing.Size(489, 283)
        CType(Me.weatherDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents weatherDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents month As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents day As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents seaState As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents weatherState As System.Windows.Forms.DataGridViewComboBoxColumn

End Class
