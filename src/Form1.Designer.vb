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
        Me.grpResultado = New System.Windows.Forms.GroupBox()
        Me.dgvResultado = New System.Windows.Forms.DataGridView()
        Me.btnList = New System.Windows.Forms.Button()
        Me.btnDataTable = New System.Windows.Forms.Button()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.grpResultado.SuspendLayout()
        CType(Me.dgvResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpResultado
        '
        Me.grpResultado.Controls.Add(Me.dgvResultado)
        Me.grpResultado.Location = New System.Drawing.Point(21, 12)
        Me.grpResultado.Name = "grpResultado"
        Me.grpResultado.Size = New System.Drawing.Size(441, 280)
        Me.grpResultado.TabIndex = 0
        Me.grpResultado.TabStop = False
        Me.grpResultado.Text = "Resultado"
        '
        'dgvResultado
        '
        Me.dgvResultado.BackgroundColor = System.Drawing.SystemColors.ControlLight
        Me.dgvResultado.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvResultado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvResultado.Location = New System.Drawing.Point(3, 16)
        Me.dgvResultado.Name = "dgvResultado"
        Me.dgvResultado.Size = New System.Drawing.Size(435, 261)
        Me.dgvResultado.TabIndex = 0
        '
        'btnList
        '
        Me.btnList.Location = New System.Drawing.Point(21, 298)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(162, 40)
        Me.btnList.TabIndex = 0
        Me.btnList.Text = "Converter DataTable para List"
        Me.btnList.UseVisualStyleBackColor = True
        '
        'btnDataTable
        '
        Me.btnDataTable.Location = New System.Drawing.Point(183, 298)
        Me.btnDataTable.Name = "btnDataTable"
        Me.btnDataTable.Size = New System.Drawing.Size(162, 40)
        Me.btnDataTable.TabIndex = 0
        Me.btnDataTable.Text = "Converter List para DataTable"
        Me.btnDataTable.UseVisualStyleBackColor = True
        '
        'btnSair
        '
        Me.btnSair.Location = New System.Drawing.Point(360, 298)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(102, 40)
        Me.btnSair.TabIndex = 0
        Me.btnSair.Text = "Sair"
        Me.btnSair.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(488, 350)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.btnDataTable)
        Me.Controls.Add(Me.btnList)
        Me.Controls.Add(Me.grpResultado)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Datable <-> List"
        Me.grpResultado.ResumeLayout(False)
        CType(Me.dgvResultado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpResultado As System.Windows.Forms.GroupBox
    Friend WithEvents btnList As System.Windows.Forms.Button
    Friend WithEvents btnDataTable As System.Windows.Forms.Button
    Friend WithEvents btnSair As System.Windows.Forms.Button
    Friend WithEvents dgvResultado As System.Windows.Forms.DataGridView

End Class
