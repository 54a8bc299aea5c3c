<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CurvasModulacionAdd
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.AQTDataSet = New AQTData.AQTDataSet()
        Me.MCcurvasModulacionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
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
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MCcurvasModulacionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dwCurva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Location = New System.Drawing.Point(616, 82)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(80, 23)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "Aceptar"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(702, 82)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(80, 23)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Cancelar"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'AQTDataSet
        '
        Me.AQTDataSet.DataSetName = "AQTDataSet"
        Me.AQTDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MCcurvasModulacionBindingSource
        '
        Me.MCcurvasModulacionBindingSource.DataMember = "MC_curvasModulacion"
        Me.MCcurvasModulacionBindingSource.DataSource = Me.AQTDataSet
        '
        'dwCurva
        '
        Me.dwCurva.AllowUserToAddRows = False
        Me.dwCurva.AllowUserToDeleteRows = False
        Me.dwCurva.AllowUserToResizeRows = False
        Me.dwCurva.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dwCurva.AutoGenerateColumns = False
        Me.dwCurva.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dwCurva.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NomCurva, Me.OctDataGridViewTextBoxColumn, Me.NovDataGridViewTextBoxColumn, Me.DicDataGridViewTextBoxColumn, Me.EneDataGridViewTextBoxColumn, Me.FebDataGridViewTextBoxColumn, Me.MarDataGridViewTextBoxColumn, Me.AbrDataGridViewTextBoxColumn, Me.MayDataGridViewTextBoxColumn, Me.JunDataGridViewTextBoxColumn, Me.JulDataGridViewTextBoxColumn, Me.AgoDataGridViewTextBoxColumn, Me.SepDataGridViewTextBoxColumn})
        Me.dwCurva.DataSource = Me.MCcurvasModulacionBindingSource
        Me.dwCurva.Location = New System.Drawing.Point(12, 12)
        Me.dwCurva.MultiSelect = False
        Me.dwCurva.Name = "dwCurva"
        Me.dwCurva.RowHeadersVisible = False
        Me.dwCurva.Size = New System.Drawing.Size(770, 60)
        Me.dwCurva.TabIndex = 0
        '
        'NomCurva
        '
        Me.NomCurva.DataPropertyName = "NomCurva"
        Me.NomCurva.HeaderText = "Nombre de la curva"
        Me.NomCurva.Name = "NomCurva"
        Me.NomCurva.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NomCurva.Width = 226
        '
        'OctDataGridViewTextBoxColumn
        '
        Me.OctDataGridViewTextBoxColumn.DataPropertyName = "oct"
        Me.OctDataGridViewTextBoxColumn.HeaderText = "Oct."
        Me.OctDataGridViewTextBoxColumn.Name = "OctDataGridViewTextBoxColumn"
        Me.OctDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.OctDataGridViewTextBoxColumn.Width = 45
        '
        'NovDataGridViewTextBoxColumn
        '
        Me.NovDataGridViewTextBoxColumn.DataPropertyName = "nov"
        Me.NovDataGridViewTextBoxColumn.HeaderText = "Nov."
        Me.NovDataGridViewTextBoxColumn.Name = "NovDataGridViewTextBoxColumn"
        Me.NovDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NovDataGridViewTextBoxColumn.Width = 45
        '
        'DicDataGridViewTextBoxColumn
        '
        Me.DicDataGridViewTextBoxColumn.DataPropertyName = "dic"
        Me.DicDataGridViewTextBoxColumn.HeaderText = "Dic."
        Me.DicDataGridViewTextBoxColumn.Name = "DicDataGridViewTextBoxColumn"
        Me.DicDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DicDataGridViewTextBoxColumn.Width = 45
        '
        'EneDataGridViewTextBoxColumn
        '
        Me.EneDataGridViewTextBoxColumn.DataPropertyName = "ene"
        Me.EneDataGridViewTextBoxColumn.HeaderText = "Ene."
        Me.EneDataGridViewTextBoxColumn.Name = "EneDataGridViewTextBoxColumn"
        Me.EneDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.EneDataGridViewTextBoxColumn.Width = 45
        '
        'FebDataGridViewTextBoxColumn
        '
        Me.FebDataGridViewTextBoxColumn.DataPropertyName = "feb"
        Me.FebDataGridViewTextBoxColumn.HeaderText = "Feb."
        Me.FebDataGridViewTextBoxColumn.Name = "FebDataGridViewTextBoxColumn"
        Me.FebDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FebDataGridViewTextBoxColumn.Width = 45
        '
        'MarDataGridViewTextBoxColumn
        '
        Me.MarDataGridViewTextBoxColumn.DataPropertyName = "mar"
        Me.MarDataGridViewTextBoxColumn.HeaderText = "Mar."
        Me.MarDataGridViewTextBoxColumn.Name = "MarDataGridViewTextBoxColumn"
        Me.MarDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.MarDataGridViewTextBoxColumn.Width = 45
        '
        'AbrDataGridViewTextBoxColumn
        '
        Me.AbrDataGridViewTextBoxColumn.DataPropertyName = "abr"
        Me.AbrDataGridViewTextBoxColumn.HeaderText = "Abr."
        Me.AbrDataGridViewTextBoxColumn.Name = "AbrDataGridViewTextBoxColumn"
        Me.AbrDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AbrDataGridViewTextBoxColumn.Width = 45
        '
        'MayDataGridViewTextBoxColumn
        '
        Me.MayDataGridViewTextBoxColumn.DataPropertyName = "may"
        Me.MayDataGridViewTextBoxColumn.HeaderText = "May."
        Me.MayDataGridViewTextBoxColumn.Name = "MayDataGridViewTextBoxColumn"
        Me.MayDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.MayDataGridViewTextBoxColumn.Width = 45
        '
        'JunDataGridViewTextBoxColumn
        '
        Me.JunDataGridViewTextBoxColumn.DataPropertyName = "jun"
        Me.JunDataGridViewTextBoxColumn.HeaderText = "Jun."
        Me.JunDataGridViewTextBoxColumn.Name = "JunDataGridViewTextBoxColumn"
        Me.JunDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.JunDataGridViewTextBoxColumn.Width = 45
        '
        'JulDataGridViewTextBoxColumn
        '
        Me.JulDataGridViewTextBoxColumn.DataPropertyName = "jul"
        Me.JulDataGridViewTextBoxColumn.HeaderText = "Jul."
        Me.JulDataGridViewTextBoxColumn.Name = "JulDataGridViewTextBoxColumn"
        Me.JulDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.JulDataGridViewTextBoxColumn.Width = 45
        '
        'AgoDataGridViewTextBoxColumn
        '
        Me.AgoDataGridViewTextBoxColumn.DataPropertyName = "ago"
        Me.AgoDataGridViewTextBoxColumn.HeaderText = "Ago."
        Me.AgoDataGridViewTextBoxColumn.Name = "AgoDataGridViewTextBoxColumn"
        Me.AgoDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AgoDataGridViewTextBoxColumn.Width = 45
        '
        'SepDataGridViewTextBoxColumn
        '
        Me.SepDataGridViewTextBoxColumn.DataPropertyName = "sep"
        Me.SepDataGridViewTextBoxColumn.HeaderText = "Sep."
        Me.SepDataGridViewTextBoxColumn.Name = "SepDataGridViewTextBoxColumn"
        Me.SepDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SepDataGridViewTextBoxColumn.Width = 45
        '
        'CurvasModulacionAdd
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(794, 117)
        Me.Controls.Add(Me.dwCurva)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CurvasModulacionAdd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nueva curva de modulación"
        CType(Me.AQTDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MCcurvasModulacionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dwCurva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents AQTDataSet As AQTData.AQTDataSet
    Friend WithEvents MCcurvasModulacionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents dwCurva As System.Windows.Forms.DataGridView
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
End Class
