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
        Me.txtOrigem = New System.Windows.Forms.TextBox()
        Me.txtExtensao = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtResultado = New System.Windows.Forms.TextBox()
        Me.btnLocalizar = New System.Windows.Forms.Button()
        Me.btnProcurarEm = New System.Windows.Forms.Button()
        Me.fbd1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.txtCriterio = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtOrigem
        '
        Me.txtOrigem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrigem.Location = New System.Drawing.Point(26, 52)
        Me.txtOrigem.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtOrigem.Name = "txtOrigem"
        Me.txtOrigem.Size = New System.Drawing.Size(649, 25)
        Me.txtOrigem.TabIndex = 0
        Me.txtOrigem.Text = "c:\"
        '
        'txtExtensao
        '
        Me.txtExtensao.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtensao.Location = New System.Drawing.Point(26, 106)
        Me.txtExtensao.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtExtensao.Name = "txtExtensao"
        Me.txtExtensao.Size = New System.Drawing.Size(672, 25)
        Me.txtExtensao.TabIndex = 1
        Me.txtExtensao.Text = "*.txt"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(26, 27)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Procurar em"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(26, 84)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Extensão do arquivo"
        '
        'txtResultado
        '
        Me.txtResultado.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResultado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtResultado.Location = New System.Drawing.Point(26, 205)
        Me.txtResultado.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtResultado.Multiline = True
        Me.txtResultado.Name = "txtResultado"
        Me.txtResultado.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResultado.Size = New System.Drawing.Size(672, 370)
        Me.txtResultado.TabIndex = 3
        '
        'btnLocalizar
        '
        Me.btnLocalizar.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLocalizar.Location = New System.Drawing.Point(29, 581)
        Me.btnLocalizar.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnLocalizar.Name = "btnLocalizar"
        Me.btnLocalizar.Size = New System.Drawing.Size(162, 41)
        Me.btnLocalizar.TabIndex = 4
        Me.btnLocalizar.Text = "Localizar"
        Me.btnLocalizar.UseVisualStyleBackColor = True
        '
        'btnProcurarEm
        '
        Me.btnProcurarEm.Location = New System.Drawing.Point(671, 51)
        Me.btnProcurarEm.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnProcurarEm.Name = "btnProcurarEm"
        Me.btnProcurarEm.Size = New System.Drawing.Size(30, 27)
        Me.btnProcurarEm.TabIndex = 5
        Me.btnProcurarEm.Text = "..."
        Me.btnProcurarEm.UseVisualStyleBackColor = True
        '
        'txtCriterio
        '
        Me.txtCriterio.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCriterio.Location = New System.Drawing.Point(26, 160)
        Me.txtCriterio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtCriterio.Name = "txtCriterio"
        Me.txtCriterio.Size = New System.Drawing.Size(672, 25)
        Me.txtCriterio.TabIndex = 2
        Me.txtCriterio.Text = "test"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(26, 140)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(477, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Procurar por :  Informe o nome ou parte do nome do arquivo (Mínimo 3 Letras)"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(734, 634)
        Me.Controls.Add(Me.btnProcurarEm)
        Me.Controls.Add(Me.btnLocalizar)
        Me.Controls.Add(Me.txtResultado)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCriterio)
        Me.Controls.Add(Me.txtExtensao)
        Me.Controls.Add(Me.txtOrigem)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Localiza arquivo por parte do nome"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtOrigem As TextBox
    Friend WithEvents txtExtensao As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtResultado As TextBox
    Friend WithEvents btnLocalizar As Button
    Friend WithEvents btnProcurarEm As Button
    Friend WithEvents fbd1 As FolderBrowserDialog
    Friend WithEvents txtCriterio As TextBox
    Friend WithEvents Label3 As Label
End Class
