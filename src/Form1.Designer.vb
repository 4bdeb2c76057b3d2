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
        Me.btnExecutar = New System.Windows.Forms.Button()
        Me.txtCultura = New System.Windows.Forms.TextBox()
        Me.btnCulturas = New System.Windows.Forms.Button()
        Me.lstCulturas = New System.Windows.Forms.ListBox()
        Me.txtDatasHorarios = New System.Windows.Forms.TextBox()
        Me.btnExibirDatasPorCultura = New System.Windows.Forms.Button()
        Me.btnNumeros = New System.Windows.Forms.Button()
        Me.txtNumeros = New System.Windows.Forms.TextBox()
        Me.txtNumerosSimbolo = New System.Windows.Forms.TextBox()
        Me.btnExibeNumerosSimbolos = New System.Windows.Forms.Button()
        Me.txtNumero = New System.Windows.Forms.TextBox()
        Me.btnExibirNumero = New System.Windows.Forms.Button()
        Me.btnOrdenar = New System.Windows.Forms.Button()
        Me.txtOrdem = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'btnExecutar
        '
        Me.btnExecutar.Location = New System.Drawing.Point(13, 13)
        Me.btnExecutar.Name = "btnExecutar"
        Me.btnExecutar.Size = New System.Drawing.Size(75, 23)
        Me.btnExecutar.TabIndex = 0
        Me.btnExecutar.Text = "Executar"
        Me.btnExecutar.UseVisualStyleBackColor = True
        '
        'txtCultura
        '
        Me.txtCultura.Location = New System.Drawing.Point(13, 43)
        Me.txtCultura.Multiline = True
        Me.txtCultura.Name = "txtCultura"
        Me.txtCultura.Size = New System.Drawing.Size(282, 156)
        Me.txtCultura.TabIndex = 1
        '
        'btnCulturas
        '
        Me.btnCulturas.Location = New System.Drawing.Point(13, 206)
        Me.btnCulturas.Name = "btnCulturas"
        Me.btnCulturas.Size = New System.Drawing.Size(75, 23)
        Me.btnCulturas.TabIndex = 2
        Me.btnCulturas.Text = "Culturas"
        Me.btnCulturas.UseVisualStyleBackColor = True
        '
        'lstCulturas
        '
        Me.lstCulturas.FormattingEnabled = True
        Me.lstCulturas.HorizontalScrollbar = True
        Me.lstCulturas.Location = New System.Drawing.Point(13, 236)
        Me.lstCulturas.Name = "lstCulturas"
        Me.lstCulturas.ScrollAlwaysVisible = True
        Me.lstCulturas.Size = New System.Drawing.Size(282, 173)
        Me.lstCulturas.TabIndex = 3
        '
        'txtDatasHorarios
        '
        Me.txtDatasHorarios.Location = New System.Drawing.Point(309, 43)
        Me.txtDatasHorarios.Multiline = True
        Me.txtDatasHorarios.Name = "txtDatasHorarios"
        Me.txtDatasHorarios.Size = New System.Drawing.Size(241, 156)
        Me.txtDatasHorarios.TabIndex = 4
        '
        'btnExibirDatasPorCultura
        '
        Me.btnExibirDatasPorCultura.Location = New System.Drawing.Point(309, 14)
        Me.btnExibirDatasPorCultura.Name = "btnExibirDatasPorCultura"
        Me.btnExibirDatasPorCultura.Size = New System.Drawing.Size(128, 23)
        Me.btnExibirDatasPorCultura.TabIndex = 5
        Me.btnExibirDatasPorCultura.Text = "Exibir Datas "
        Me.btnExibirDatasPorCultura.UseVisualStyleBackColor = True
        '
        'btnNumeros
        '
        Me.btnNumeros.Location = New System.Drawing.Point(309, 206)
        Me.btnNumeros.Name = "btnNumeros"
        Me.btnNumeros.Size = New System.Drawing.Size(128, 23)
        Me.btnNumeros.TabIndex = 6
        Me.btnNumeros.Text = "Exibir Números"
        Me.btnNumeros.UseVisualStyleBackColor = True
        '
        'txtNumeros
        '
        Me.txtNumeros.Location = New System.Drawing.Point(309, 236)
        Me.txtNumeros.Multiline = True
        Me.txtNumeros.Name = "txtNumeros"
        Me.txtNumeros.Size = New System.Drawing.Size(241, 173)
        Me.txtNumeros.TabIndex = 7
        '
        'txtNumerosSimbolo
        '
        Me.txtNumerosSimbolo.Location = New System.Drawing.Point(556, 43)
        Me.txtNumerosSimbolo.Multiline = True
        Me.txtNumerosSimbolo.Name = "txtNumerosSimbolo"
        Me.txtNumerosSimbolo.Size = New System.Drawing.Size(212, 156)
        Me.txtNumerosSimbolo.TabIndex = 8
        '
        'btnExibeNumerosSimbolos
        '
        Me.btnExibeNumerosSimbolos.Location = New System.Drawing.Point(556, 13)
        Me.btnExibeNumerosSimbolos.Name = "btnExibeNumerosSimbolos"
        Me.btnExibeNumerosSimbolos.Size = New System.Drawing.Size(98, 23)
        Me.btnExibeNumerosSimbolos.TabIndex = 9
        Me.btnExibeNumerosSimbolos.Text = "Exibir Numeros "
        Me.btnExibeNumerosSimbolos.UseVisualStyleBackColor = True
        '
        'txtNumero
        '
        Me.txtNumero.Location = New System.Drawing.Point(556, 236)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(202, 20)
        Me.txtNumero.TabIndex = 10
        '
        'btnExibirNumero
        '
        Me.btnExibirNumero.Location = New System.Drawing.Point(556, 206)
        Me.btnExibirNumero.Name = "btnExibirNumero"
        Me.btnExibirNumero.Size = New System.Drawing.Size(75, 23)
        Me.btnExibirNumero.TabIndex = 11
        Me.btnExibirNumero.Text = "Exibir"
        Me.btnExibirNumero.UseVisualStyleBackColor = True
        '
        'btnOrdenar
        '
        Me.btnOrdenar.Location = New System.Drawing.Point(557, 263)
        Me.btnOrdenar.Name = "btnOrdenar"
        Me.btnOrdenar.Size = New System.Drawing.Size(75, 23)
        Me.btnOrdenar.TabIndex = 13
        Me.btnOrdenar.Text = "Ordenar"
        Me.btnOrdenar.UseVisualStyleBackColor = True
        '
        'txtOrdem
        '
        Me.txtOrdem.Location = New System.Drawing.Point(557, 293)
        Me.txtOrdem.Multiline = True
        Me.txtOrdem.Name = "txtOrdem"
        Me.txtOrdem.Size = New System.Drawing.Size(211, 116)
        Me.txtOrdem.TabIndex = 14
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(791, 428)
        Me.Controls.Add(Me.txtOrdem)
        Me.Controls.Add(Me.btnOrdenar)
        Me.Controls.Add(Me.btnExibirNumero)
        Me.Controls.Add(Me.txtNumero)
        Me.Controls.Add(Me.btnExibeNumerosSimbolos)
        Me.Controls.Add(Me.txtNumerosSimbolo)
        Me.Controls.Add(Me.txtNumeros)
        Me.Controls.Add(Me.btnNumeros)
        Me.Controls.Add(Me.btnExibirDatasPorCultura)
        Me.Controls.Add(Me.txtDatasHorarios)
        Me.Controls.Add(Me.lstCulturas)
        Me.Controls.Add(Me.btnCulturas)
        Me.Controls.Add(Me.txtCultura)
        Me.Controls.Add(Me.btnExecutar)
        Me.Name = "Form1"
        Me.Text = "INFO - Cultura"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnExecutar As System.Windows.Forms.Button
    Friend WithEvents txtCultura As System.Windows.Forms.TextBox
    Friend WithEvents btnCulturas As System.Windows.Forms.Button
    Friend WithEvents lstCulturas As System.Windows.Forms.ListBox
    Friend WithEvents txtDatasHorarios As System.Windows.Forms.TextBox
    Friend WithEvents btnExibirDatasPorCultura As System.Windows.Forms.Button
    Friend WithEvents btnNumeros As System.Windows.Forms.Button
    Friend WithEvents txtNumeros As System.Windows.Forms.TextBox
    Friend WithEvents txtNumerosSimbolo As System.Windows.Forms.TextBox
    Friend WithEvents btnExibeNumerosSimbolos As System.Windows.Forms.Button
    Friend WithEvents txtNumero As System.Windows.Forms.TextBox
    Friend WithEvents btnExibirNumero As System.Windows.Forms.Button
    Friend WithEvents btnOrdenar As System.Windows.Forms.Button
    Friend WithEvents txtOrdem As System.Windows.Forms.TextBox

End Class
