<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintOptions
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
        Me.lblSendung = New System.Windows.Forms.Label()
        Me.btnEtiketten = New System.Windows.Forms.Button()
        Me.btnLieferliste = New System.Windows.Forms.Button()
        Me.btnEtikettTest = New System.Windows.Forms.Button()
        Me.btnSchliessen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblSendung
        '
        Me.lblSendung.AutoSize = True
        Me.lblSendung.Location = New System.Drawing.Point(12, 12)
        Me.lblSendung.Name = "lblSendung"
        Me.lblSendung.Size = New System.Drawing.Size(52, 13)
        Me.lblSendung.TabIndex = 0
        Me.lblSendung.Text = "Sendung:"
        '
        'btnEtiketten
        '
        Me.btnEtiketten.Location = New System.Drawing.Point(12, 36)
        Me.btnEtiketten.Name = "btnEtiketten"
        Me.btnEtiketten.Size = New System.Drawing.Size(260, 34)
        Me.btnEtiketten.TabIndex = 1
        Me.btnEtiketten.Text = "NVE-Etiketten drucken"
        Me.btnEtiketten.UseVisualStyleBackColor = True
        '
        'btnLieferliste
        '
        Me.btnLieferliste.Location = New System.Drawing.Point(12, 76)
        Me.btnLieferliste.Name = "btnLieferliste"
        Me.btnLieferliste.Size = New System.Drawing.Size(260, 34)
        Me.btnLieferliste.TabIndex = 2
        Me.btnLieferliste.Text = "Lieferliste drucken"
        Me.btnLieferliste.UseVisualStyleBackColor = True
        '
        'btnEtikettTest
        '
        Me.btnEtikettTest.Location = New System.Drawing.Point(12, 116)
        Me.btnEtikettTest.Name = "btnEtikettTest"
        Me.btnEtikettTest.Size = New System.Drawing.Size(260, 34)
        Me.btnEtikettTest.TabIndex = 3
        Me.btnEtikettTest.Text = "Etiketten-Test"
        Me.btnEtikettTest.UseVisualStyleBackColor = True
        '
        'btnSchliessen
        '
        Me.btnSchliessen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSchliessen.Location = New System.Drawing.Point(172, 166)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(100, 28)
        Me.btnSchliessen.TabIndex = 4
        Me.btnSchliessen.Text = "Schließen"
        Me.btnSchliessen.UseVisualStyleBackColor = True
        '
        'frmPrintOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnSchliessen
        Me.ClientSize = New System.Drawing.Size(284, 206)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.btnEtikettTest)
        Me.Controls.Add(Me.btnLieferliste)
        Me.Controls.Add(Me.btnEtiketten)
        Me.Controls.Add(Me.lblSendung)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrintOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Druck-Optionen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSendung As Windows.Forms.Label
    Friend WithEvents btnEtiketten As Windows.Forms.Button
    Friend WithEvents btnLieferliste As Windows.Forms.Button
    Friend WithEvents btnEtikettTest As Windows.Forms.Button
    Friend WithEvents btnSchliessen As Windows.Forms.Button
End Class
