<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Indices
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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
    Friend WithEvents ButtonSalir As System.Windows.Forms.Button

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonSalir = New System.Windows.Forms.Button()
        Me.ButtonMAteriales = New System.Windows.Forms.Button()
        Me.ButtonMaquinaria = New System.Windows.Forms.Button()
        Me.ButtonAuxiliares = New System.Windows.Forms.Button()
        Me.ButtonDescompuestos = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ButtonSalir
        '
        Me.ButtonSalir.BackColor = System.Drawing.Color.LightGray
        Me.ButtonSalir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.ButtonSalir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.ButtonSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSalir.Location = New System.Drawing.Point(279, 499)
        Me.ButtonSalir.Name = "ButtonSalir"
        Me.ButtonSalir.Size = New System.Drawing.Size(249, 32)
        Me.ButtonSalir.TabIndex = 1
        Me.ButtonSalir.Text = "Volver"
        Me.ButtonSalir.UseVisualStyleBackColor = False
        '
        'ButtonMAteriales
        '
        Me.ButtonMAteriales.BackColor = System.Drawing.Color.LightGray
        Me.ButtonMAteriales.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.ButtonMAteriales.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.ButtonMAteriales.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonMAteriales.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMAteriales.Location = New System.Drawing.Point(24, 423)
        Me.ButtonMAteriales.Name = "ButtonMAteriales"
        Me.ButtonMAteriales.Size = New System.Drawing.Size(249, 32)
        Me.ButtonMAteriales.TabIndex = 2
        Me.ButtonMAteriales.Text = "MATERIALES"
        Me.ButtonMAteriales.UseVisualStyleBackColor = False
        '
        'ButtonMaquinaria
        '
        Me.ButtonMaquinaria.BackColor = System.Drawing.Color.LightGray
        Me.ButtonMaquinaria.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.ButtonMaquinaria.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.ButtonMaquinaria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonMaquinaria.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMaquinaria.Location = New System.Drawing.Point(279, 423)
        Me.ButtonMaquinaria.Name = "ButtonMaquinaria"
        Me.ButtonMaquinaria.Size = New System.Drawing.Size(249, 32)
        Me.ButtonMaquinaria.TabIndex = 3
        Me.ButtonMaquinaria.Text = "MAQUINARIA"
        Me.ButtonMaquinaria.UseVisualStyleBackColor = False
        '
        'ButtonAuxiliares
        '
        Me.ButtonAuxiliares.BackColor = System.Drawing.Color.LightGray
        Me.ButtonAuxiliares.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.ButtonAuxiliares.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.ButtonAuxiliares.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAuxiliares.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAuxiliares.Location = New System.Drawing.Point(24, 325)
        Me.ButtonAuxiliares.Name = "ButtonAuxiliares"
        Me.ButtonAuxiliares.Size = New System.Drawing.Size(249, 32)
        Me.ButtonAuxiliares.TabIndex = 4
        Me.ButtonAuxiliares.Text = "AUXILIARES"
        Me.ButtonAuxiliares.UseVisualStyleBackColor = False
        Me.ButtonAuxiliares.Visible = False
        '
        'ButtonDescompuestos
        '
        Me.ButtonDescompuestos.BackColor = System.Drawing.Color.LightGray
        Me.ButtonDescompuestos.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.ButtonDescompuestos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.ButtonDescompuestos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDescompuestos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDescompuestos.Location = New System.Drawing.Point(279, 461)
        Me.ButtonDescompuestos.Name = "ButtonDescompuestos"
        Me.ButtonDescompuestos.Size = New System.Drawing.Size(249, 32)
        Me.ButtonDescompuestos.TabIndex = 5
        Me.ButtonDescompuestos.Text = "PRECIOS DESCOMPUESTOS"
        Me.ButtonDescompuestos.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightGray
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(24, 461)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(249, 32)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "MANO DE OBRA"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Indices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(556, 556)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ButtonDescompuestos)
        Me.Controls.Add(Me.ButtonAuxiliares)
        Me.Controls.Add(Me.ButtonMaquinaria)
        Me.Controls.Add(Me.ButtonMAteriales)
        Me.Controls.Add(Me.ButtonSalir)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Indices"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonMAteriales As System.Windows.Forms.Button
    Friend WithEvents ButtonMaquinaria As System.Windows.Forms.Button
    Friend WithEvents ButtonAuxiliares As System.Windows.Forms.Button
    Friend WithEvents ButtonDescompuestos As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
