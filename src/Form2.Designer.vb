<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.nudROW = New System.Windows.Forms.NumericUpDown
        Me.nudCOL = New System.Windows.Forms.NumericUpDown
        Me.btnFONT = New System.Windows.Forms.Button
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.btnPREWIEV = New System.Windows.Forms.Button
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.pdLABELS = New System.Drawing.Printing.PrintDocument
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudROW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCOL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.ColumnHeadersVisible = False
        Me.DataGridView1.Location = New System.Drawing.Point(12, 41)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridView1.Size = New System.Drawing.Size(413, 574)
        Me.DataGridView1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Righe"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(109, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Colonne"
        '
        'nudROW
        '
        Me.nudROW.Location = New System.Drawing.Point(53, 12)
        Me.nudROW.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudROW.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudROW.Name = "nudROW"
        Me.nudROW.Size = New System.Drawing.Size(50, 20)
        Me.nudROW.TabIndex = 5
        Me.nudROW.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudCOL
        '
        Me.nudCOL.Location = New System.Drawing.Point(160, 12)
        Me.nudCOL.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudCOL.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCOL.Name = "nudCOL"
        Me.nudCOL.Size = New System.Drawing.Size(50, 20)
        Me.nudCOL.TabIndex = 6
        Me.nudCOL.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnFONT
        '
        Me.btnFONT.Location = New System.Drawing.Point(260, 12)
        Me.btnFONT.Name = "btnFONT"
        Me.btnFONT.Size = New System.Drawing.Size(75, 23)
        Me.btnFONT.TabIndex = 7
        Me.btnFONT.Text = "Font"
        Me.btnFONT.UseVisualStyleBackColor = True
        '
        'btnPREWIEV
        '
        Me.btnPREWIEV.Location = New System.Drawing.Point(351, 12)
        Me.btnPREWIEV.Name = "btnPREWIEV"
        Me.btnPREWIEV.Size = New System.Drawing.Size(75, 23)
        Me.btnPREWIEV.TabIndex = 8
        Me.btnPREWIEV.Text = "Anteprima"
        Me.btnPREWIEV.UseVisualStyleBackColor = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'pdLABELS
        '
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(438, 626)
        Me.Controls.Add(Me.btnPREWIEV)
        Me.Controls.Add(Me.btnFONT)
        Me.Controls.Add(Me.nudCOL)
        Me.Controls.Add(Me.nudROW)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "Form2"
        Me.Text = "Form2"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudROW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCOL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nudROW As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudCOL As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnFONT As System.Windows.Forms.Button
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents btnPREWIEV As System.Windows.Forms.Button
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents pdLABELS As System.Drawing.Printing.PrintDocument
End Class
