<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormActiveKey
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
  'Non modificarla utilizzando l'editor del codice.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormActiveKey))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxSerial = New System.Windows.Forms.TextBox()
        Me.TextBoxActiveKey = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonActive = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Serial Number"
        '
        'TextBoxSerial
        '
        Me.TextBoxSerial.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxSerial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSerial.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.TextBoxSerial.Location = New System.Drawing.Point(15, 25)
        Me.TextBoxSerial.Name = "TextBoxSerial"
        Me.TextBoxSerial.ReadOnly = True
        Me.TextBoxSerial.Size = New System.Drawing.Size(183, 25)
        Me.TextBoxSerial.TabIndex = 3
        Me.TextBoxSerial.TabStop = False
        Me.TextBoxSerial.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxActiveKey
        '
        Me.TextBoxActiveKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxActiveKey.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBoxActiveKey.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.TextBoxActiveKey.Location = New System.Drawing.Point(15, 81)
        Me.TextBoxActiveKey.MaxLength = 20
        Me.TextBoxActiveKey.Name = "TextBoxActiveKey"
        Me.TextBoxActiveKey.Size = New System.Drawing.Size(183, 25)
        Me.TextBoxActiveKey.TabIndex = 1
        Me.TextBoxActiveKey.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Activation Key"
        '
        'ButtonActive
        '
        Me.ButtonActive.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonActive.Location = New System.Drawing.Point(110, 130)
        Me.ButtonActive.Name = "ButtonActive"
        Me.ButtonActive.Size = New System.Drawing.Size(88, 32)
        Me.ButtonActive.TabIndex = 2
        Me.ButtonActive.Text = "Activate"
        Me.ButtonActive.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonClose.Location = New System.Drawing.Point(12, 130)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(88, 32)
        Me.ButtonClose.TabIndex = 6
        Me.ButtonClose.Text = "Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'FormActiveKey
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(216, 174)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonActive)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxActiveKey)
        Me.Controls.Add(Me.TextBoxSerial)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormActiveKey"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Actived CYRANIA AirDry V1.4+"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents TextBoxSerial As System.Windows.Forms.TextBox
  Friend WithEvents TextBoxActiveKey As System.Windows.Forms.TextBox
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents ButtonActive As System.Windows.Forms.Button
  Friend WithEvents ButtonClose As System.Windows.Forms.Button
End Class
