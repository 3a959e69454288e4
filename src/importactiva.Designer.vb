<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class importactiva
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.L_bestand = New System.Windows.Forms.Label
        Me.T_bestand = New System.Windows.Forms.TextBox
        Me.L_nummer = New System.Windows.Forms.Label
        Me.T_nummer = New System.Windows.Forms.TextBox
        Me.L_naam = New System.Windows.Forms.Label
        Me.T_naam = New System.Windows.Forms.TextBox
        Me.L_adres = New System.Windows.Forms.Label
        Me.T_adres = New System.Windows.Forms.TextBox
        Me.L_postcode = New System.Windows.Forms.Label
        Me.T_postcode = New System.Windows.Forms.TextBox
        Me.L_woonplaats = New System.Windows.Forms.Label
        Me.T_woonplaats = New System.Windows.Forms.TextBox
        Me.L_jaar = New System.Windows.Forms.Label
        Me.T_jaar = New System.Windows.Forms.TextBox
        Me.TB_ok = New System.Windows.Forms.Button
        Me.TB_annuleer = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'labels and fields, one row each
        '
        Me.L_bestand.Location = New System.Drawing.Point(12, 15)
        Me.L_bestand.AutoSize = True
        Me.L_bestand.Text = "Bestandsnaam"
        Me.T_bestand.Location = New System.Drawing.Point(128, 12)
        Me.T_bestand.Size = New System.Drawing.Size(220, 20)
        Me.T_bestand.TabIndex = 0
        Me.L_nummer.Location = New System.Drawing.Point(12, 41)
        Me.L_nummer.AutoSize = True
        Me.L_nummer.Text = "Klantnummer"
        Me.T_nummer.Location = New System.Drawing.Point(128, 38)
        Me.T_nummer.Size = New System.Drawing.Size(80, 20)
        Me.T_nummer.TabIndex = 1
        Me.L_naam.Location = New System.Drawing.Point(12, 67)
        Me.L_naam.AutoSize = True
        Me.L_naam.Text = "Naam"
        Me.T_naam.Location = New System.Drawing.Point(128, 64)
        Me.T_naam.Size = New System.Drawing.Size(220, 20)
        Me.T_naam.TabIndex = 2
        Me.L_adres.Location = New System.Drawing.Point(12, 93)
        Me.L_adres.AutoSize = True
        Me.L_adres.Text = "Adres"
        Me.T_adres.Location = New System.Drawing.Point(128, 90)
        Me.T_adres.Size = New System.Drawing.Size(220, 20)
        Me.T_adres.TabIndex = 3
        Me.L_postcode.Location = New System.Drawing.Point(12, 119)
        Me.L_postcode.AutoSize = True
        Me.L_postcode.Text = "Postcode"
        Me.T_postcode.Location = New System.Drawing.Point(128, 116)
        Me.T_postcode.Size = New System.Drawing.Size(80, 20)
        Me.T_postcode.TabIndex = 4
        Me.L_woonplaats.Location = New System.Drawing.Point(12, 145)
        Me.L_woonplaats.AutoSize = True
        Me.L_woonplaats.Text = "Woonplaats"
        Me.T_woonplaats.Location = New System.Drawing.Point(128, 142)
        Me.T_woonplaats.Size = New System.Drawing.Size(220, 20)
        Me.T_woonplaats.TabIndex = 5
        Me.L_jaar.Location = New System.Drawing.Point(12, 171)
        Me.L_jaar.AutoSize = True
        Me.L_jaar.Text = "Boekjaar"
        Me.T_jaar.Location = New System.Drawing.Point(128, 168)
        Me.T_jaar.Size = New System.Drawing.Size(50, 20)
        Me.T_jaar.TabIndex = 6
        '
        'TB_ok
        '
        Me.TB_ok.Image = My.Resources.Resources.ok
        Me.TB_ok.Location = New System.Drawing.Point(168, 200)
        Me.TB_ok.Name = "TB_ok"
        Me.TB_ok.Size = New System.Drawing.Size(75, 23)
        Me.TB_ok.TabIndex = 7
        Me.TB_ok.Text = "Ok"
        Me.TB_ok.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TB_annuleer
        '
        Me.TB_annuleer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.TB_annuleer.Image = My.Resources.Resources.verwijder16
        Me.TB_annuleer.Location = New System.Drawing.Point(249, 200)
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.Size = New System.Drawing.Size(99, 23)
        Me.TB_annuleer.TabIndex = 8
        Me.TB_annuleer.Text = "Annuleren"
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'importactiva
        '
        Me.AcceptButton = Me.TB_ok
        Me.CancelButton = Me.TB_annuleer
        Me.ClientSize = New System.Drawing.Size(362, 235)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.L_bestand, Me.T_bestand, Me.L_nummer, Me.T_nummer, Me.L_naam, Me.T_naam, Me.L_adres, Me.T_adres, Me.L_postcode, Me.T_postcode, Me.L_woonplaats, Me.T_woonplaats, Me.L_jaar, Me.T_jaar, Me.TB_ok, Me.TB_annuleer})
        Me.ForeColor = System.Drawing.Color.Navy
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "importactiva"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nieuwe activastaat voor de import"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents L_bestand As System.Windows.Forms.Label
    Friend WithEvents T_bestand As System.Windows.Forms.TextBox
    Friend WithEvents L_nummer As System.Windows.Forms.Label
    Friend WithEvents T_nummer As System.Windows.Forms.TextBox
    Friend WithEvents L_naam As System.Windows.Forms.Label
    Friend WithEvents T_naam As System.Windows.Forms.TextBox
    Friend WithEvents L_adres As System.Windows.Forms.Label
    Friend WithEvents T_adres As System.Windows.Forms.TextBox
    Friend WithEvents L_postcode As System.Windows.Forms.Label
    Friend WithEvents T_postcode As System.Windows.Forms.TextBox
    Friend WithEvents L_woonplaats As System.Windows.Forms.Label
    Friend WithEvents T_woonplaats As System.Windows.Forms.TextBox
    Friend WithEvents L_jaar As System.Windows.Forms.Label
    Friend WithEvents T_jaar As System.Windows.Forms.TextBox
    Friend WithEvents TB_ok As System.Windows.Forms.Button
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
End Class
