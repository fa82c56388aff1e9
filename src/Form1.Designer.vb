<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Me.DataGridView1 = New WindowsApplication4.MonoDataGridView()
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VornameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NachnameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TelefonnummerDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AngestelltenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MeineDatenbankDataSet = New WindowsApplication4.MeineDatenbankDataSet()
        Me.AngestelltenTableAdapter = New WindowsApplication4.MeineDatenbankDataSetTableAdapters.AngestelltenTableAdapter()
        Me.txt_Name = New System.Windows.Forms.TextBox()
        Me.txt_SurName = New System.Windows.Forms.TextBox()
        Me.txt_Tel = New System.Windows.Forms.TextBox()
        Me.btn_Vor = New System.Windows.Forms.Button()
        Me.bnt_Back = New System.Windows.Forms.Button()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.btn_Filter = New System.Windows.Forms.Button()
        Me.txt_Filter = New System.Windows.Forms.TextBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AngestelltenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MeineDatenbankDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdDataGridViewTextBoxColumn, Me.VornameDataGridViewTextBoxColumn, Me.NachnameDataGridViewTextBoxColumn, Me.TelefonnummerDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.AngestelltenBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(43, 30)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(528, 150)
        Me.DataGridView1.TabIndex = 0
        '
        'IdDataGridViewTextBoxColumn
        '
        Me.IdDataGridViewTextBoxColumn.DataPropertyName = "Id"
        Me.IdDataGridViewTextBoxColumn.HeaderText = "Id"
        Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
        '
        'VornameDataGridViewTextBoxColumn
        '
        Me.VornameDataGridViewTextBoxColumn.DataPropertyName = "Vorname"
        Me.VornameDataGridViewTextBoxColumn.HeaderText = "Vorname"
        Me.VornameDataGridViewTextBoxColumn.Name = "VornameDataGridViewTextBoxColumn"
        '
        'NachnameDataGridViewTextBoxColumn
        '
        Me.NachnameDataGridViewTextBoxColumn.DataPropertyName = "Nachname"
        Me.NachnameDataGridViewTextBoxColumn.HeaderText = "Nachname"
        Me.NachnameDataGridViewTextBoxColumn.Name = "NachnameDataGridViewTextBoxColumn"
        '
        'TelefonnummerDataGridViewTextBoxColumn
        '
        Me.TelefonnummerDataGridViewTextBoxColumn.DataPropertyName = "Telefonnummer"
        Me.TelefonnummerDataGridViewTextBoxColumn.HeaderText = "Telefonnummer"
        Me.TelefonnummerDataGridViewTextBoxColumn.Name = "TelefonnummerDataGridViewTextBoxColumn"
        '
        'AngestelltenBindingSource
        '
        Me.AngestelltenBindingSource.DataMember = "Angestellten"
        Me.AngestelltenBindingSource.DataSource = Me.MeineDatenbankDataSet
        '
        'MeineDatenbankDataSet
        '
        Me.MeineDatenbankDataSet.DataSetName = "MeineDatenbankDataSet"
        Me.MeineDatenbankDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'AngestelltenTableAdapter
        '
        Me.AngestelltenTableAdapter.ClearBeforeFill = True
        '
        'txt_Name
        '
        Me.txt_Name.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AngestelltenBindingSource, "Vorname", True))
        Me.txt_Name.Location = New System.Drawing.Point(53, 200)
        Me.txt_Name.Name = "txt_Name"
        Me.txt_Name.Size = New System.Drawing.Size(100, 20)
        Me.txt_Name.TabIndex = 1
        '
        'txt_SurName
        '
        Me.txt_SurName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AngestelltenBindingSource, "Nachname", True))
        Me.txt_SurName.Location = New System.Drawing.Point(159, 200)
        Me.txt_SurName.Name = "txt_SurName"
        Me.txt_SurName.Size = New System.Drawing.Size(100, 20)
        Me.txt_SurName.TabIndex = 2
        '
        'txt_Tel
        '
        Me.txt_Tel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AngestelltenBindingSource, "Telefonnummer", True))
        Me.txt_Tel.Location = New System.Drawing.Point(265, 200)
        Me.txt_Tel.Name = "txt_Tel"
        Me.txt_Tel.Size = New System.Drawing.Size(100, 20)
        Me.txt_Tel.TabIndex = 3
        '
        'btn_Vor
        '
        Me.btn_Vor.Location = New System.Drawing.Point(533, 200)
        Me.btn_Vor.Name = "btn_Vor"
        Me.btn_Vor.Size = New System.Drawing.Size(75, 23)
        Me.btn_Vor.TabIndex = 4
        Me.btn_Vor.Text = "-->"
        Me.btn_Vor.UseVisualStyleBackColor = True
        '
        'bnt_Back
        '
        Me.bnt_Back.Location = New System.Drawing.Point(371, 200)
        Me.bnt_Back.Name = "bnt_Back"
        Me.bnt_Back.Size = New System.Drawing.Size(75, 23)
        Me.bnt_Back.TabIndex = 5
        Me.bnt_Back.Text = "<--"
        Me.bnt_Back.UseVisualStyleBackColor = True
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(452, 200)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.btn_Save.TabIndex = 6
        Me.btn_Save.Text = "save"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'btn_Filter
        '
        Me.btn_Filter.Location = New System.Drawing.Point(290, 249)
        Me.btn_Filter.Name = "btn_Filter"
        Me.btn_Filter.Size = New System.Drawing.Size(75, 23)
        Me.btn_Filter.TabIndex = 7
        Me.btn_Filter.Text = "Filter"
        Me.btn_Filter.UseVisualStyleBackColor = True
        '
        'txt_Filter
        '
        Me.txt_Filter.Location = New System.Drawing.Point(184, 249)
        Me.txt_Filter.Name = "txt_Filter"
        Me.txt_Filter.Size = New System.Drawing.Size(100, 20)
        Me.txt_Filter.TabIndex = 8
        Me.txt_Filter.Text = "2"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(645, 410)
        Me.Controls.Add(Me.txt_Filter)
        Me.Controls.Add(Me.btn_Filter)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.bnt_Back)
        Me.Controls.Add(Me.btn_Vor)
        Me.Controls.Add(Me.txt_Tel)
        Me.Controls.Add(Me.txt_SurName)
        Me.Controls.Add(Me.txt_Name)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AngestelltenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MeineDatenbankDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents MeineDatenbankDataSet As MeineDatenbankDataSet
    Friend WithEvents AngestelltenBindingSource As BindingSource
    Friend WithEvents AngestelltenTableAdapter As MeineDatenbankDataSetTableAdapters.AngestelltenTableAdapter
    Friend WithEvents IdDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents VornameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents NachnameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents TelefonnummerDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents txt_Name As TextBox
    Friend WithEvents txt_SurName As TextBox
    Friend WithEvents txt_Tel As TextBox
    Friend WithEvents btn_Vor As Button
    Friend WithEvents bnt_Back As Button
    Friend WithEvents btn_Save As Button
    Friend WithEvents btn_Filter As Button
    Friend WithEvents txt_Filter As TextBox
End Class
