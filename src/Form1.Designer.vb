Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Die Form überschreibt den Löschvorgang der Basisklasse, um Komponenten zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Friend WithEvents Label10 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnStart = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtErbgänge = New System.Windows.Forms.TextBox
        Me.txtNachkommen = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtMutter = New System.Windows.Forms.TextBox
        Me.txtVater = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblMerkmale = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtErgebnis = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(369, 96)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(162, 30)
        Me.btnStart.TabIndex = 5
        Me.btnStart.Text = "Kreuzungsversuche starten"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(33, 126)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(162, 15)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Anzahl Erbgänge"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(33, 102)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(162, 15)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Nachkommen jeweils"
        '
        'txtErbgänge
        '
        Me.txtErbgänge.Location = New System.Drawing.Point(201, 123)
        Me.txtErbgänge.Name = "txtErbgänge"
        Me.txtErbgänge.Size = New System.Drawing.Size(69, 20)
        Me.txtErbgänge.TabIndex = 4
        Me.txtErbgänge.Text = "3"
        Me.txtErbgänge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNachkommen
        '
        Me.txtNachkommen.Location = New System.Drawing.Point(201, 99)
        Me.txtNachkommen.Name = "txtNachkommen"
        Me.txtNachkommen.Size = New System.Drawing.Size(69, 20)
        Me.txtNachkommen.TabIndex = 3
        Me.txtNachkommen.Text = "16"
        Me.txtNachkommen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label3, Me.Label2, Me.Label1, Me.txtMutter, Me.txtVater})
        Me.Panel1.Location = New System.Drawing.Point(21, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(531, 42)
        Me.Panel1.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(283, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 15)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Merkmale Elter 2"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(13, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 15)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Merkmale Elter 1"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(255, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 24)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "X"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMutter
        '
        Me.txtMutter.Location = New System.Drawing.Point(375, 11)
        Me.txtMutter.Name = "txtMutter"
        Me.txtMutter.Size = New System.Drawing.Size(141, 20)
        Me.txtMutter.TabIndex = 2
        Me.txtMutter.Text = "aabbcc"
        '
        'txtVater
        '
        Me.txtVater.Location = New System.Drawing.Point(108, 11)
        Me.txtVater.Name = "txtVater"
        Me.txtVater.Size = New System.Drawing.Size(141, 20)
        Me.txtVater.TabIndex = 1
        Me.txtVater.Text = "AABBCC"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(33, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(162, 15)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Anzahl Merkmale"
        '
        'lblMerkmale
        '
        Me.lblMerkmale.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblMerkmale.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMerkmale.Location = New System.Drawing.Point(201, 75)
        Me.lblMerkmale.Name = "lblMerkmale"
        Me.lblMerkmale.Size = New System.Drawing.Size(69, 18)
        Me.lblMerkmale.TabIndex = 16
        Me.lblMerkmale.Text = "3"
        Me.lblMerkmale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(33, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(162, 15)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Ergebnisse"
        '
        'txtErgebnis
        '
        Me.txtErgebnis.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErgebnis.Location = New System.Drawing.Point(33, 180)
        Me.txtErgebnis.Multiline = True
        Me.txtErgebnis.Name = "txtErgebnis"
        Me.txtErgebnis.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtErgebnis.Size = New System.Drawing.Size(507, 210)
        Me.txtErgebnis.TabIndex = 6
        Me.txtErgebnis.Text = ""
        Me.txtErgebnis.WordWrap = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(279, 102)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 15)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "1-1000000"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(279, 126)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 15)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "1-8"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(36, 396)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(504, 18)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Dieses Programm ist Freeware. © Copyright 2002, Beispiel Software-Entwicklung"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(574, 423)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label10, Me.Label7, Me.Label6, Me.txtErgebnis, Me.Label5, Me.lblMerkmale, Me.Label4, Me.Panel1, Me.Label8, Me.Label9, Me.txtErbgänge, Me.txtNachkommen, Me.btnStart})
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mendel-Simulator"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtErbgänge As System.Windows.Forms.TextBox
    Friend WithEvents txtNachkommen As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtErgebnis As System.Windows.Forms.TextBox
    Friend WithEvents txtMutter As System.Windows.Forms.TextBox
    Friend WithEvents txtVater As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblMerkmale As System.Windows.Forms.Label

End Class
