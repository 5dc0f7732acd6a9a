<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AddressColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TelephoneColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AddButton = New System.Windows.Forms.Button
        Me.RemoveButton = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.SortButton = New System.Windows.Forms.Button
        Me.DisplayButton = New System.Windows.Forms.Button
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NameColumn, Me.AddressColumn, Me.TelephoneColumn})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 12)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(400, 200)
        '
        'NameColumn
        '
        Me.NameColumn.HeaderText = "Name"
        '
        'AddressColumn
        '
        Me.AddressColumn.HeaderText = "Address"
        '
        'TelephoneColumn
        '
        Me.TelephoneColumn.HeaderText = "Telephone"
        '
        'AddButton
        '
        Me.AddButton.Location = New System.Drawing.Point(12, 224)
        Me.AddButton.Text = "Add"
        '
        'RemoveButton
        '
        Me.RemoveButton.Location = New System.Drawing.Point(93, 224)
        Me.RemoveButton.Text = "Remove"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(174, 226)
        Me.TextBox1.Size = New System.Drawing.Size(76, 20)
        '
        'SortButton
        '
        Me.SortButton.Location = New System.Drawing.Point(256, 224)
        Me.SortButton.Text = "Sort"
        '
        'DisplayButton
        '
        Me.DisplayButton.Location = New System.Drawing.Point(337, 224)
        Me.DisplayButton.Text = "Display"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 259)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.RemoveButton)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.SortButton)
        Me.Controls.Add(Me.DisplayButton)
        Me.Text = "Contacts"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddressColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TelephoneColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents RemoveButton As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents SortButton As System.Windows.Forms.Button
    Friend WithEvents DisplayButton As System.Windows.Forms.Button

End Class
