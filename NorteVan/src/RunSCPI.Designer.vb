<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RunSCPI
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
        Me.ProtocolDataGridView = New System.Windows.Forms.DataGridView()
        Me.TimeStampColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CommandColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResponseColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ErrorColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SCPIProtocolBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TableCollection = New NorteVan.TableCollection()
        CType(Me.ProtocolDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SCPIProtocolBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProtocolDataGridView
        '
        Me.ProtocolDataGridView.AllowUserToAddRows = False
        Me.ProtocolDataGridView.AllowUserToDeleteRows = False
        Me.ProtocolDataGridView.AutoGenerateColumns = False
        Me.ProtocolDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ProtocolDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TimeStampColumn, Me.CommandColumn, Me.ResponseColumn, Me.StatusColumn, Me.ErrorColumn})
        Me.ProtocolDataGridView.DataSource = Me.SCPIProtocolBindingSource
        Me.ProtocolDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProtocolDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.ProtocolDataGridView.Name = "ProtocolDataGridView"
        Me.ProtocolDataGridView.ReadOnly = True
        Me.ProtocolDataGridView.RowHeadersVisible = False
        Me.ProtocolDataGridView.Size = New System.Drawing.Size(684, 361)
        Me.ProtocolDataGridView.TabIndex = 0
        '
        'TimeStampColumn
        '
        Me.TimeStampColumn.DataPropertyName = "TimeStamp"
        Me.TimeStampColumn.HeaderText = "Time"
        Me.TimeStampColumn.Name = "TimeStampColumn"
        Me.TimeStampColumn.ReadOnly = True
        Me.TimeStampColumn.Width = 90
        '
        'CommandColumn
        '
        Me.CommandColumn.DataPropertyName = "Command"
        Me.CommandColumn.HeaderText = "Command"
        Me.CommandColumn.Name = "CommandColumn"
        Me.CommandColumn.ReadOnly = True
        Me.CommandColumn.Width = 180
        '
        'ResponseColumn
        '
        Me.ResponseColumn.DataPropertyName = "Response"
        Me.ResponseColumn.HeaderText = "Response"
        Me.ResponseColumn.Name = "ResponseColumn"
        Me.ResponseColumn.ReadOnly = True
        Me.ResponseColumn.Width = 180
        '
        'StatusColumn
        '
        Me.StatusColumn.DataPropertyName = "Status"
        Me.StatusColumn.HeaderText = "Status"
        Me.StatusColumn.Name = "StatusColumn"
        Me.StatusColumn.ReadOnly = True
        Me.StatusColumn.Width = 70
        '
        'ErrorColumn
        '
        Me.ErrorColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ErrorColumn.DataPropertyName = "Error"
        Me.ErrorColumn.HeaderText = "Error"
        Me.ErrorColumn.Name = "ErrorColumn"
        Me.ErrorColumn.ReadOnly = True
        '
        'SCPIProtocolBindingSource
        '
        Me.SCPIProtocolBindingSource.DataMember = "SCPIProtocolTable"
        Me.SCPIProtocolBindingSource.DataSource = Me.TableCollection
        '
        'TableCollection
        '
        Me.TableCollection.DataSetName = "TableCollection"
        Me.TableCollection.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'RunSCPI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 361)
        Me.Controls.Add(Me.ProtocolDataGridView)
        Me.Name = "RunSCPI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SCPI Script"
        CType(Me.ProtocolDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SCPIProtocolBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProtocolDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents TimeStampColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CommandColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ResponseColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ErrorColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SCPIProtocolBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TableCollection As NorteVan.TableCollection
End Class
