<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Me.TxBxJ6Spg = New System.Windows.Forms.TextBox()
        Me.BtnStart = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TxBxSpgJ10 = New System.Windows.Forms.TextBox()
        Me.TxBxJ8Spg = New System.Windows.Forms.TextBox()
        Me.TxBxJ8Strom = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnStop = New System.Windows.Forms.Button()
        Me.BtnAusgangspg = New System.Windows.Forms.Button()
        Me.TxBxSpgeingabe = New System.Windows.Forms.TextBox()
        Me.TxBxJ8Strommin = New System.Windows.Forms.TextBox()
        Me.TxBxJ8Spgmin = New System.Windows.Forms.TextBox()
        Me.TxBxJ10min = New System.Windows.Forms.TextBox()
        Me.TxBxJ6Spgmin = New System.Windows.Forms.TextBox()
        Me.LblMinimum = New System.Windows.Forms.Label()
        Me.LblMaximum = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TxBxJ6Spg
        '
        Me.TxBxJ6Spg.Location = New System.Drawing.Point(188, 64)
        Me.TxBxJ6Spg.Name = "TxBxJ6Spg"
        Me.TxBxJ6Spg.Size = New System.Drawing.Size(100, 20)
        Me.TxBxJ6Spg.TabIndex = 0
        Me.TxBxJ6Spg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnStart
        '
        Me.BtnStart.Location = New System.Drawing.Point(82, 227)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(100, 23)
        Me.BtnStart.TabIndex = 1
        Me.BtnStart.Text = "Start"
        Me.BtnStart.UseVisualStyleBackColor = True
        '
        'TxBxSpgJ10
        '
        Me.TxBxSpgJ10.Location = New System.Drawing.Point(188, 101)
        Me.TxBxSpgJ10.Name = "TxBxSpgJ10"
        Me.TxBxSpgJ10.Size = New System.Drawing.Size(100, 20)
        Me.TxBxSpgJ10.TabIndex = 2
        Me.TxBxSpgJ10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxBxJ8Spg
        '
        Me.TxBxJ8Spg.Location = New System.Drawing.Point(188, 139)
        Me.TxBxJ8Spg.Name = "TxBxJ8Spg"
        Me.TxBxJ8Spg.Size = New System.Drawing.Size(100, 20)
        Me.TxBxJ8Spg.TabIndex = 3
        Me.TxBxJ8Spg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxBxJ8Strom
        '
        Me.TxBxJ8Strom.Location = New System.Drawing.Point(188, 177)
        Me.TxBxJ8Strom.Name = "TxBxJ8Strom"
        Me.TxBxJ8Strom.Size = New System.Drawing.Size(100, 20)
        Me.TxBxJ8Strom.TabIndex = 4
        Me.TxBxJ8Strom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(37, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "J6"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(31, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "J10"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 146)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "J8 SPG"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 184)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "J8 Strom"
        '
        'BtnStop
        '
        Me.BtnStop.Location = New System.Drawing.Point(188, 227)
        Me.BtnStop.Name = "BtnStop"
        Me.BtnStop.Size = New System.Drawing.Size(100, 23)
        Me.BtnStop.TabIndex = 9
        Me.BtnStop.Text = "Stop"
        Me.BtnStop.UseVisualStyleBackColor = True
        '
        'BtnAusgangspg
        '
        Me.BtnAusgangspg.Location = New System.Drawing.Point(294, 129)
        Me.BtnAusgangspg.Name = "BtnAusgangspg"
        Me.BtnAusgangspg.Size = New System.Drawing.Size(118, 21)
        Me.BtnAusgangspg.TabIndex = 10
        Me.BtnAusgangspg.Text = "Ausgangsspg an J8"
        Me.BtnAusgangspg.UseVisualStyleBackColor = True
        '
        'TxBxSpgeingabe
        '
        Me.TxBxSpgeingabe.Location = New System.Drawing.Point(294, 155)
        Me.TxBxSpgeingabe.Name = "TxBxSpgeingabe"
        Me.TxBxSpgeingabe.Size = New System.Drawing.Size(118, 20)
        Me.TxBxSpgeingabe.TabIndex = 11
        Me.TxBxSpgeingabe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxBxJ8Strommin
        '
        Me.TxBxJ8Strommin.Location = New System.Drawing.Point(82, 177)
        Me.TxBxJ8Strommin.Name = "TxBxJ8Strommin"
        Me.TxBxJ8Strommin.Size = New System.Drawing.Size(100, 20)
        Me.TxBxJ8Strommin.TabIndex = 12
        Me.TxBxJ8Strommin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxBxJ8Spgmin
        '
        Me.TxBxJ8Spgmin.Location = New System.Drawing.Point(82, 139)
        Me.TxBxJ8Spgmin.Name = "TxBxJ8Spgmin"
        Me.TxBxJ8Spgmin.Size = New System.Drawing.Size(100, 20)
        Me.TxBxJ8Spgmin.TabIndex = 13
        Me.TxBxJ8Spgmin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxBxJ10min
        '
        Me.TxBxJ10min.Location = New System.Drawing.Point(82, 101)
        Me.TxBxJ10min.Name = "TxBxJ10min"
        Me.TxBxJ10min.Size = New System.Drawing.Size(100, 20)
        Me.TxBxJ10min.TabIndex = 14
        Me.TxBxJ10min.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxBxJ6Spgmin
        '
        Me.TxBxJ6Spgmin.Location = New System.Drawing.Point(82, 64)
        Me.TxBxJ6Spgmin.Name = "TxBxJ6Spgmin"
        Me.TxBxJ6Spgmin.Size = New System.Drawing.Size(100, 20)
        Me.TxBxJ6Spgmin.TabIndex = 15
        Me.TxBxJ6Spgmin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblMinimum
        '
        Me.LblMinimum.AutoSize = True
        Me.LblMinimum.Location = New System.Drawing.Point(104, 34)
        Me.LblMinimum.Name = "LblMinimum"
        Me.LblMinimum.Size = New System.Drawing.Size(48, 13)
        Me.LblMinimum.TabIndex = 16
        Me.LblMinimum.Text = "Minimum"
        '
        'LblMaximum
        '
        Me.LblMaximum.AutoSize = True
        Me.LblMaximum.Location = New System.Drawing.Point(205, 34)
        Me.LblMaximum.Name = "LblMaximum"
        Me.LblMaximum.Size = New System.Drawing.Size(51, 13)
        Me.LblMaximum.TabIndex = 17
        Me.LblMaximum.Text = "Maximum"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(445, 275)
        Me.Controls.Add(Me.LblMaximum)
        Me.Controls.Add(Me.LblMinimum)
        Me.Controls.Add(Me.TxBxJ6Spgmin)
        Me.Controls.Add(Me.TxBxJ10min)
        Me.Controls.Add(Me.TxBxJ8Spgmin)
        Me.Controls.Add(Me.TxBxJ8Strommin)
        Me.Controls.Add(Me.TxBxSpgeingabe)
        Me.Controls.Add(Me.BtnAusgangspg)
        Me.Controls.Add(Me.BtnStop)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxBxJ8Strom)
        Me.Controls.Add(Me.TxBxJ8Spg)
        Me.Controls.Add(Me.TxBxSpgJ10)
        Me.Controls.Add(Me.BtnStart)
        Me.Controls.Add(Me.TxBxJ6Spg)
        Me.Name = "Form1"
        Me.Text = "ADU-Test"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxBxJ6Spg As System.Windows.Forms.TextBox
    Friend WithEvents BtnStart As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TxBxSpgJ10 As System.Windows.Forms.TextBox
    Friend WithEvents TxBxJ8Spg As System.Windows.Forms.TextBox
    Friend WithEvents TxBxJ8Strom As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtnStop As System.Windows.Forms.Button
    Friend WithEvents BtnAusgangspg As System.Windows.Forms.Button
    Friend WithEvents TxBxSpgeingabe As System.Windows.Forms.TextBox
    Friend WithEvents TxBxJ8Strommin As System.Windows.Forms.TextBox
    Friend WithEvents TxBxJ8Spgmin As System.Windows.Forms.TextBox
    Friend WithEvents TxBxJ10min As System.Windows.Forms.TextBox
    Friend WithEvents TxBxJ6Spgmin As System.Windows.Forms.TextBox
    Friend WithEvents LblMinimum As System.Windows.Forms.Label
    Friend WithEvents LblMaximum As System.Windows.Forms.Label

End Class
