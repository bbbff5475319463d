<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLabel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLabel))
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnTestreport = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnNveZpl = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnPrintViaIP = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "KommiCollo.Testreport.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(12, 65)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(662, 311)
        Me.ReportViewer1.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripTextBox1, Me.ToolStripSeparator1, Me.tsbtnTestreport, Me.tsbtnNveZpl, Me.tsbtnPrintViaIP})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(704, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(86, 22)
        Me.ToolStripLabel1.Text = "Anzahl Kopien:"
        Me.ToolStripLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(20, 25)
        Me.ToolStripTextBox1.Text = "1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbtnTestreport
        '
        Me.tsbtnTestreport.Image = CType(resources.GetObject("tsbtnTestreport.Image"), System.Drawing.Image)
        Me.tsbtnTestreport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnTestreport.Name = "tsbtnTestreport"
        Me.tsbtnTestreport.Size = New System.Drawing.Size(71, 22)
        Me.tsbtnTestreport.Text = "Drucken"
        '
        'tsbtnNveZpl
        '
        Me.tsbtnNveZpl.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnNveZpl.Image = CType(resources.GetObject("tsbtnNveZpl.Image"), System.Drawing.Image)
        Me.tsbtnNveZpl.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnNveZpl.Name = "tsbtnNveZpl"
        Me.tsbtnNveZpl.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnNveZpl.Text = "ToolStripButton2"
        '
        'tsbtnPrintViaIP
        '
        Me.tsbtnPrintViaIP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnPrintViaIP.Image = CType(resources.GetObject("tsbtnPrintViaIP.Image"), System.Drawing.Image)
        Me.tsbtnPrintViaIP.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnPrintViaIP.Name = "tsbtnPrintViaIP"
        Me.tsbtnPrintViaIP.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnPrintViaIP.Text = "ToolStripButton3"
        '
        'frmLabel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(704, 388)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "frmLabel"
        Me.Text = "frmLabel_"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents ToolStrip1 As Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripTextBox1 As Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator1 As Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbtnTestreport As Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnNveZpl As Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnPrintViaIP As Windows.Forms.ToolStripButton
End Class
