<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dados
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Dados))
        Me.txtnome = New System.Windows.Forms.TextBox
        Me.txtcodigo = New System.Windows.Forms.TextBox
        Me.txtendereco = New System.Windows.Forms.TextBox
        Me.txttelefone = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnVisualizar = New System.Windows.Forms.Button
        Me.btnproximo = New System.Windows.Forms.Button
        Me.btnanterior = New System.Windows.Forms.Button
        Me.btnSair = New System.Windows.Forms.Button
        Me.SuspendLayout()
        'txtnome
        Me.txtnome.Location = New System.Drawing.Point(120, 86)
        Me.txtnome.Name = "txtnome"
        Me.txtnome.Size = New System.Drawing.Size(151, 20)
        Me.txtnome.TabIndex = 0
        'txtcodigo
        Me.txtcodigo.Location = New System.Drawing.Point(120, 46)
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Size = New System.Drawing.Size(100, 20)
        Me.txtcodigo.TabIndex = 1
        'txtendereco
        Me.txtendereco.Location = New System.Drawing.Point(120, 122)
        Me.txtendereco.Name = "txtendereco"
        Me.txtendereco.Size = New System.Drawing.Size(274, 20)
        Me.txtendereco.TabIndex = 2
        'txttelefone
        Me.txttelefone.Location = New System.Drawing.Point(120, 158)
        Me.txttelefone.Name = "txttelefone"
        Me.txttelefone.Size = New System.Drawing.Size(131, 20)
        Me.txttelefone.TabIndex = 3
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(42, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Nome"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(42, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Código"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(42, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Endereço"
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(42, 161)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Telefone"
        'btnVisualizar
        Me.btnVisualizar.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnVisualizar.Image = CType(resources.GetObject("btnVisualizar.Image"), System.Drawing.Image)
        Me.btnVisualizar.Location = New System.Drawing.Point(303, 46)
        Me.btnVisualizar.Name = "btnVisualizar"
        Me.btnVisualizar.Size = New System.Drawing.Size(91, 60)
        Me.btnVisualizar.TabIndex = 8
        Me.btnVisualizar.Text = "Visualizar"
        Me.btnVisualizar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnVisualizar.UseVisualStyleBackColor = False
        'btnproximo
        Me.btnproximo.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnproximo.Image = CType(resources.GetObject("btnproximo.Image"), System.Drawing.Image)
        Me.btnproximo.Location = New System.Drawing.Point(209, 203)
        Me.btnproximo.Name = "btnproximo"
        Me.btnproximo.Size = New System.Drawing.Size(91, 49)
        Me.btnproximo.TabIndex = 9
        Me.btnproximo.Text = ">"
        Me.btnproximo.UseVisualStyleBackColor = False
        'btnanterior
        Me.btnanterior.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnanterior.Image = CType(resources.GetObject("btnanterior.Image"), System.Drawing.Image)
        Me.btnanterior.Location = New System.Drawing.Point(115, 203)
        Me.btnanterior.Name = "btnanterior"
        Me.btnanterior.Size = New System.Drawing.Size(91, 49)
        Me.btnanterior.TabIndex = 10
        Me.btnanterior.Text = "<"
        Me.btnanterior.UseVisualStyleBackColor = False
        'btnSair
        Me.btnSair.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnSair.Image = CType(resources.GetObject("btnSair.Image"), System.Drawing.Image)
        Me.btnSair.Location = New System.Drawing.Point(303, 203)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(91, 49)
        Me.btnSair.TabIndex = 9
        Me.btnSair.UseVisualStyleBackColor = False
        'Dados
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(441, 267)
        Me.Controls.Add(Me.btnanterior)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.btnproximo)
        Me.Controls.Add(Me.btnVisualizar)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txttelefone)
        Me.Controls.Add(Me.txtendereco)
        Me.Controls.Add(Me.txtcodigo)
        Me.Controls.Add(Me.txtnome)
        Me.Name = "Dados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Clientes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtnome As System.Windows.Forms.TextBox
    Friend WithEvents txtcodigo As System.Windows.Forms.TextBox
    Friend WithEvents txtendereco As System.Windows.Forms.TextBox
    Friend WithEvents txttelefone As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnVisualizar As System.Windows.Forms.Button
    Friend WithEvents btnproximo As System.Windows.Forms.Button
    Friend WithEvents btnanterior As System.Windows.Forms.Button
    Friend WithEvents btnSair As System.Windows.Forms.Button
End Class
