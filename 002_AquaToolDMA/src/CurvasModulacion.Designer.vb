<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CurvasModulacion
    Inherits System.Windows.Forms.Form

    'Form esreemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CurvasModulacion))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnNuevo = New System.Windows.Forms.Button()
        Me.btnAsignarCurva = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.AQTDataSet = New AQTData.AQTDataSet()
        Me.dwCurva = New System.Windows.Forms.DataGridView()
        Me.NomCurva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OctDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NovDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DicDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EneDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FebDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MarDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AbrDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MayDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JunDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JulDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SepDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dwCurva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.btnNuevo, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAsignarCurva, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 2, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'btnNuevo
        '
        resources.ApplyResources(Me.btnNuevo, "btnNuevo")
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.UseVisualStyleBackColor = True '
        'btnAsignarCurva
        '
        Me.btnAsignarCurva.DialogResult = System.Windows.Forms.DialogResult.Yes
        resources.ApplyResources(Me.btnAsignarCurva, "btnAsignarCurva")
        Me.btnAsignarCurva.Name = "btnAsignarCurva"
        Me.btnAsignarCurva.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        resources.ApplyResources(Me.Cancel_Button, "Cancel_Button")
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Name = "OK_Button"
        '
        'AQTDataSet
        '
        Me.AQTDataSet.DataSetName = "AQTDataSet"
        Me.AQTDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dwCurva
        '
        Me.dwCurva.AllowUserToAddRows = False
        Me.dwCurva.AllowUserToResizeColumns = False
        Me.dwCurva.AllowUserToResizeRows = False
        resources.ApplyResources(Me.dwCurva, "dwCurva")
        Me.dwCurva.AutoGenerateColumns = False
        Me.dwCurva.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwCurva.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NomCurva, Me.OctDataGridViewTextBoxColumn, Me.NovDataGridViewTextBoxColumn, Me.DicDataGridViewTextBoxColumn, Me.EneDataGridViewTextBoxColumn, Me.FebDataGridViewTextBoxColumn, Me.MarDataGridViewTextBoxColumn, Me.AbrDataGridViewTextBoxColumn, Me.MayDataGridViewTextBoxColumn, Me.JunDataGridViewTextBoxColumn, Me.JulDataGridViewTextBoxColumn, Me.AgoDataGridViewTextBoxColumn, Me.SepDataGridViewTextBoxColumn})
        Me.dwCurva.DataSource = Me.GridBindingSource
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.Format = "g5"
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dwCurva.DefaultCellStyle = DataGridViewCellStyle3
        Me.dwCurva.MultiSelect = False
        Me.dwCurva.Name = "dwCurva"
        '
        'NomCurva
        '
        Me.NomCurva.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.NomCurva.DataPropertyName = "NomCurva"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.NomCurva.DefaultCellStyle = DataGridViewCellStyle1
        Me.NomCurva.Frozen = True
        resources.ApplyResources(Me.NomCurva, "NomCurva")
        Me.NomCurva.Name = "NomCurva"
        Me.NomCurva.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OctDataGridViewTextBoxColumn
        '
        Me.OctDataGridViewTextBoxColumn.DataPropertyName = "oct"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "g5"
        Me.OctDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.OctDataGridViewTextBoxColumn, "OctDataGridViewTextBoxColumn")
        Me.OctDataGridViewTextBoxColumn.Name = "OctDataGridViewTextBoxColumn"
        Me.OctDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable '
        'NovDataGridViewTextBoxColumn
        '
        Me.NovDataGridViewTextBoxColumn.DataPropertyName = "nov"
        resources.ApplyResources(Me.NovDataGridViewTextBoxColumn, "NovDataGridViewTextBoxColumn")
        Me.NovDataGridViewTextBoxColumn.Name = "NovDataGridViewTextBoxColumn"
        Me.NovDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DicDataGridViewTextBoxColumn
        '
        Me.DicDataGridViewTextBoxColumn.DataPropertyName = "dic"
        resources.ApplyResources(Me.DicDataGridViewTextBoxColumn, "DicDataGridViewTextBoxColumn")
        Me.DicDataGridViewTextBoxColumn.Name = "DicDataGridViewTextBoxColumn"
        Me.DicDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'EneDataGridViewTextBoxColumn
        '
        Me.EneDataGridViewTextBoxColumn.DataPropertyName = "ene"
        resources.ApplyResources(Me.EneDataGridViewTextBoxColumn, "EneDataGridViewTextBoxColumn")
        Me.EneDataGridViewTextBoxColumn.Name = "EneDataGridViewTextBoxColumn"
        Me.EneDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'FebDataGridViewTextBoxColumn
        '
        Me.FebDataGridViewTextBoxColumn.DataPropertyName = "feb"
        resources.ApplyResources(Me.FebDataGridViewTextBoxColumn, "FebDataGridViewTextBoxColumn")
        Me.FebDataGridViewTextBoxColumn.Name = "FebDataGridViewTextBoxColumn"
        Me.FebDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'MarDataGridViewTextBoxColumn
        '
        Me.MarDataGridViewTextBoxColumn.DataPropertyName = "mar"
        resources.ApplyResources(Me.MarDataGridViewTextBoxColumn, "MarDataGridViewTextBoxColumn")
        Me.MarDataGridViewTextBoxColumn.Name = "MarDataGridViewTextBoxColumn"
        Me.MarDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'AbrDataGridViewTextBoxColumn
        '
        Me.AbrDataGridViewTextBoxColumn.DataPropertyName = "abr"
        resources.ApplyResources(Me.AbrDataGridViewTextBoxColumn, "AbrDataGridViewTextBoxColumn")
        Me.AbrDataGridViewTextBoxColumn.Name = "AbrDataGridViewTextBoxColumn"
        Me.AbrDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'MayDataGridViewTextBoxColumn
        '
        Me.MayDataGridViewTextBoxColumn.DataPropertyName = "may"
        resources.ApplyResources(Me.MayDataGridViewTextBoxColumn, "MayDataGridViewTextBoxColumn")
        Me.MayDataGridViewTextBoxColumn.Name = "MayDataGridViewTextBoxColumn"
        Me.MayDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'JunDataGridViewTextBoxColumn
        '
        Me.JunDataGridViewTextBoxColumn.DataPropertyName = "jun"
        resources.ApplyResources(Me.JunDataGridViewTextBoxColumn, "JunDataGridViewTextBoxColumn")
        Me.JunDataGridViewTextBoxColumn.Name = "JunDataGridViewTextBoxColumn"
        Me.JunDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'JulDataGridViewTextBoxColumn
        '
        Me.JulDataGridViewTextBoxColumn.DataPropertyName = "jul"
        resources.ApplyResources(Me.JulDataGridViewTextBoxColumn, "JulDataGridViewTextBoxColumn")
        Me.JulDataGridViewTextBoxColumn.Name = "JulDataGridViewTextBoxColumn"
        Me.JulDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'AgoDataGridViewTextBoxColumn
        '
        Me.AgoDataGridViewTextBoxColumn.DataPropertyName = "ago"
        resources.ApplyResources(Me.AgoDataGridViewTextBoxColumn, "AgoDataGridViewTextBoxColumn")
        Me.AgoDataGridViewTextBoxColumn.Name = "AgoDataGridViewTextBoxColumn"
        Me.AgoDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SepDataGridViewTextBoxColumn
        '
        Me.SepDataGridViewTextBoxColumn.DataPropertyName = "sep"
        resources.ApplyResources(Me.SepDataGridViewTextBoxColumn, "SepDataGridViewTextBoxColumn")
        Me.SepDataGridViewTextBoxColumn.Name = "SepDataGridViewTextBoxColumn"
        Me.SepDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GridBindingSource
        '
        Me.GridBindingSource.DataMember = "MC_curvasModulacion"
        Me.GridBindingSource.DataSource = Me.AQTDataSet        '
        'Chart1
        '
        ChartArea1.AxisX.Interval = 1.0R
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.IsMarginVisible = False
        ChartArea1.AxisX.IsStartedFromZero = False
        ChartArea1.AxisX.LabelStyle.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea1.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea1.AxisY.IsLabelAutoFit = False
        ChartArea1.AxisY.LabelStyle.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea1.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        resources.ApplyResources(Me.Chart1, "Chart1")
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        '
        'CurvasModulacion
        '
        Me.AcceptButton = Me.OK_Button
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.dwCurva)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MinimizeBox = False
        Me.Name = "CurvasModulacion"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dwCurva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents AQTDataSet As AQTData.AQTDataSet
    Friend WithEvents dwCurva As System.Windows.Forms.DataGridView
    Friend WithEvents GridBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents btnNuevo As System.Windows.Forms.Button
    Friend WithEvents btnAsignarCurva As System.Windows.Forms.Button
    Friend WithEvents NomCurva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OctDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NovDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DicDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EneDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FebDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MarDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AbrDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MayDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JunDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JulDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SepDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart

End Class
