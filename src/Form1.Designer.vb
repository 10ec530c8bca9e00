<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtCompactarOrigem = New System.Windows.Forms.TextBox
        Me.btnCompactar = New System.Windows.Forms.Button
        Me.txtCompactarDestino = New System.Windows.Forms.TextBox
        Me.btnDescompactar = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtDescompactarDestino = New System.Windows.Forms.TextBox
        Me.txtDescompactarOrigem = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblmsg = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtCompactarOrigem
        '
        Me.txtCompactarOrigem.Location = New System.Drawing.Point(75, 29)
        Me.txtCompactarOrigem.Name = "txtCompactarOrigem"
        Me.txtCompactarOrigem.Size = New System.Drawing.Size(149, 21)
        Me.txtCompactarOrigem.TabIndex = 0
        Me.txtCompactarOrigem.Text = "c:\teste\arquivo.mdb"
        '
        'btnCompactar
        '
        Me.btnCompactar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnCompactar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompactar.Location = New System.Drawing.Point(83, 171)
        Me.btnCompactar.Name = "btnCompactar"
        Me.btnCompactar.Size = New System.Drawing.Size(124, 35)
        Me.btnCompactar.TabIndex = 1
        Me.btnCompactar.Text = "Compactar"
        Me.btnCompactar.UseVisualStyleBackColor = False
        '
        'txtCompactarDestino
        '
        Me.txtCompactarDestino.Location = New System.Drawing.Point(75, 56)
        Me.txtCompactarDestino.Name = "txtCompactarDestino"
        Me.txtCompactarDestino.Size = New System.Drawing.Size(149, 21)
        Me.txtCompactarDestino.TabIndex = 2
        Me.txtCompactarDestino.Text = "c:\teste\arqback.gz"
        '
        'btnDescompactar
        '
        Me.btnDescompactar.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnDescompactar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDescompactar.Location = New System.Drawing.Point(346, 171)
        Me.btnDescompactar.Name = "btnDescompactar"
        Me.btnDescompactar.Size = New System.Drawing.Size(124, 35)
        Me.btnDescompactar.TabIndex = 3
        Me.btnDescompactar.Text = "Descompactar"
        Me.btnDescompactar.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtDescompactarDestino)
        Me.GroupBox1.Controls.Add(Me.txtDescompactarOrigem)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(294, 70)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(238, 95)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Descompactar"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Destino"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 15)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Origem"
        '
        'txtDescompactarDestino
        '
        Me.txtDescompactarDestino.Location = New System.Drawing.Point(71, 56)
        Me.txtDescompactarDestino.Name = "txtDescompactarDestino"
        Me.txtDescompactarDestino.Size = New System.Drawing.Size(149, 21)
        Me.txtDescompactarDestino.TabIndex = 4
        Me.txtDescompactarDestino.Text = "c:\teste\arquivo3.mdb"
        '
        'txtDescompactarOrigem
        '
        Me.txtDescompactarOrigem.Location = New System.Drawing.Point(71, 30)
        Me.txtDescompactarOrigem.Name = "txtDescompactarOrigem"
        Me.txtDescompactarOrigem.Size = New System.Drawing.Size(149, 21)
        Me.txtDescompactarOrigem.TabIndex = 3
        Me.txtDescompactarOrigem.Text = "c:\teste\arqback.gz"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtCompactarDestino)
        Me.GroupBox2.Controls.Add(Me.txtCompactarOrigem)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(20, 70)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(250, 95)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Compactar"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Destino"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 15)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Origem"
        '
        'lblmsg
        '
        Me.lblmsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmsg.Location = New System.Drawing.Point(92, 9)
        Me.lblmsg.Name = "lblmsg"
        Me.lblmsg.Size = New System.Drawing.Size(398, 42)
        Me.lblmsg.TabIndex = 6
        Me.lblmsg.Text = "Label5"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 240)
        Me.Controls.Add(Me.lblmsg)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnDescompactar)
        Me.Controls.Add(Me.btnCompactar)
        Me.Name = "Form1"
        Me.Text = "Compactando e Descompactando Arquivos"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtCompactarOrigem As System.Windows.Forms.TextBox
    Friend WithEvents btnCompactar As System.Windows.Forms.Button
    Friend WithEvents txtCompactarDestino As System.Windows.Forms.TextBox
    Friend WithEvents btnDescompactar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDescompactarDestino As System.Windows.Forms.TextBox
    Friend WithEvents txtDescompactarOrigem As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblmsg As System.Windows.Forms.Label

End Class
