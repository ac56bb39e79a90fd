<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OperationModeEditor
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OperationModeEditor))
        Me.OkButton = New System.Windows.Forms.Button()
        Me.DeclineButton = New System.Windows.Forms.Button()
        Me.OperationModesDataGridView = New System.Windows.Forms.DataGridView()
        Me.ModeNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MinValueDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaxValueDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OperationModesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TableCollection = New NorteVan.TableCollection()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LoadButton = New System.Windows.Forms.Button()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.OperationModesDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.OperationModesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OkButton.Location = New System.Drawing.Point(297, 16)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(75, 23)
        Me.OkButton.TabIndex = 3
        Me.OkButton.Text = "Ok"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'DeclineButton
        '
        Me.DeclineButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DeclineButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.DeclineButton.Location = New System.Drawing.Point(216, 16)
        Me.DeclineButton.Name = "DeclineButton"
        Me.DeclineButton.Size = New System.Drawing.Size(75, 23)
        Me.DeclineButton.TabIndex = 2
        Me.DeclineButton.Text = "Cancel"
        Me.DeclineButton.UseVisualStyleBackColor = True
        '
        'OperationModesDataGridView
        '
        Me.OperationModesDataGridView.AutoGenerateColumns = False
        Me.OperationModesDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.OperationModesDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.OperationModesDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ModeNameDataGridViewTextBoxColumn, Me.MinValueDataGridViewTextBoxColumn, Me.MaxValueDataGridViewTextBoxColumn})
        Me.OperationModesDataGridView.ContextMenuStrip = Me.ContextMenuStrip1
        Me.OperationModesDataGridView.DataSource = Me.OperationModesBindingSource
        Me.OperationModesDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OperationModesDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.OperationModesDataGridView.Name = "OperationModesDataGridView"
        Me.OperationModesDataGridView.Size = New System.Drawing.Size(384, 261)
        Me.OperationModesDataGridView.TabIndex = 0
        '
        'ModeNameDataGridViewTextBoxColumn
        '
        Me.ModeNameDataGridViewTextBoxColumn.DataPropertyName = "ModeName"
        Me.ModeNameDataGridViewTextBoxColumn.HeaderText = "Mode Name"
        Me.ModeNameDataGridViewTextBoxColumn.MinimumWidth = 100
        Me.ModeNameDataGridViewTextBoxColumn.Name = "ModeNameDataGridViewTextBoxColumn"
        '
        'MinValueDataGridViewTextBoxColumn
        '
        Me.MinValueDataGridViewTextBoxColumn.DataPropertyName = "MinValue"
        Me.MinValueDataGridViewTextBoxColumn.HeaderText = "Min. Current"
        Me.MinValueDataGridViewTextBoxColumn.MinimumWidth = 50
        Me.MinValueDataGridViewTextBoxColumn.Name = "MinValueDataGridViewTextBoxColumn"
        '
        'MaxValueDataGridViewTextBoxColumn
        '
        Me.MaxValueDataGridViewTextBoxColumn.DataPropertyName = "MaxValue"
        Me.MaxValueDataGridViewTextBoxColumn.HeaderText = "Max. Current"
        Me.MaxValueDataGridViewTextBoxColumn.MinimumWidth = 50
        Me.MaxValueDataGridViewTextBoxColumn.Name = "MaxValueDataGridViewTextBoxColumn"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteRowToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(134, 26)
        '
        'DeleteRowToolStripMenuItem
        '
        Me.DeleteRowToolStripMenuItem.Name = "DeleteRowToolStripMenuItem"
        Me.DeleteRowToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.DeleteRowToolStripMenuItem.Text = "Delete Row"
        '
        'OperationModesBindingSource
        '
        Me.OperationModesBindingSource.DataMember = "OperationModes"
        Me.OperationModesBindingSource.DataSource = Me.TableCollection
        '
        'TableCollection
        '
        Me.TableCollection.DataSetName = "TableCollection"
        Me.TableCollection.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LoadButton)
        Me.Panel1.Controls.Add(Me.SaveButton)
        Me.Panel1.Controls.Add(Me.OkButton)
        Me.Panel1.Controls.Add(Me.DeclineButton)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 210)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(384, 51)
        Me.Panel1.TabIndex = 3
        '
        'LoadButton
        '
        Me.LoadButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LoadButton.Location = New System.Drawing.Point(93, 16)
        Me.LoadButton.Name = "LoadButton"
        Me.LoadButton.Size = New System.Drawing.Size(75, 23)
        Me.LoadButton.TabIndex = 1
        Me.LoadButton.Text = "Load ..."
        Me.LoadButton.UseVisualStyleBackColor = True
        '
        'SaveButton
        '
        Me.SaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveButton.Location = New System.Drawing.Point(12, 16)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(75, 23)
        Me.SaveButton.TabIndex = 0
        Me.SaveButton.Text = "Save As ..."
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'OperationModeEditor
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.DeclineButton
        Me.ClientSize = New System.Drawing.Size(384, 261)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.OperationModesDataGridView)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(300, 198)
        Me.Name = "OperationModeEditor"
        Me.Text = "Edit Operation Modes"
        CType(Me.OperationModesDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.OperationModesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents DeclineButton As System.Windows.Forms.Button
    Friend WithEvents OperationModesDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LoadButton As System.Windows.Forms.Button
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OperationModesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TableCollection As NorteVan.TableCollection
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModeNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MinValueDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaxValueDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
