<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XLinq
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
        Me.txtXML = New System.Windows.Forms.TextBox
        Me.btnXDocument = New System.Windows.Forms.Button
        Me.btnXElement = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtXML
        '
        Me.txtXML.Location = New System.Drawing.Point(12, 12)
        Me.txtXML.Multiline = True
        Me.txtXML.Name = "txtXML"
        Me.txtXML.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtXML.Size = New System.Drawing.Size(535, 307)
        Me.txtXML.TabIndex = 3
        '
        'btnXDocument
        '
        Me.btnXDocument.Location = New System.Drawing.Point(12, 327)
        Me.btnXDocument.Name = "btnXDocument"
        Me.btnXDocument.Size = New System.Drawing.Size(168, 23)
        Me.btnXDocument.TabIndex = 0
        Me.btnXDocument.Text = "Create XDocument (Expression)"
        Me.btnXDocument.UseVisualStyleBackColor = True
        '
        'btnXElement
        '
        Me.btnXElement.Location = New System.Drawing.Point(196, 327)
        Me.btnXElement.Name = "btnXElement"
        Me.btnXElement.Size = New System.Drawing.Size(168, 23)
        Me.btnXElement.TabIndex = 1
        Me.btnXElement.Text = "Create XElements (Expression)"
        Me.btnXElement.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(379, 327)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(168, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Create XElements (XML Literals)"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'XLinq
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(561, 362)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnXElement)
        Me.Controls.Add(Me.btnXDocument)
        Me.Controls.Add(Me.txtXML)
        Me.Name = "XLinq"
        Me.Text = "XLinq Demonstration with Visual Basic 9.0"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtXML As System.Windows.Forms.TextBox
    Friend WithEvents btnXDocument As System.Windows.Forms.Button
    Friend WithEvents btnXElement As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
