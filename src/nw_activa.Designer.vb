<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class nw_activa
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
        Me.N_jaar = New System.Windows.Forms.NumericUpDown
        Me.TB_ok = New System.Windows.Forms.Button
        Me.TB_annuleer = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'L_bestand
        '
        Me.L_bestand.AutoSize = True
        Me.L_bestand.Location = New System.Drawing.Point(12, 15)
        Me.L_bestand.Text = "Bestandsnaam"
        Me.L_bestand.Name = "L_bestand"
        '
        'T_bestand
        '
        Me.T_bestand.Location = New System.Drawing.Point(120, 12)
        Me.T_bestand.Size = New System.Drawing.Size(250, 20)
        Me.T_bestand.Name = "T_bestand"
        Me.T_bestand.TabIndex = 1
        '
        'L_nummer
        '
        Me.L_nummer.AutoSize = True
        Me.L_nummer.Location = New System.Drawing.Point(12, 41)
        Me.L_nummer.Text = "Klantnummer"
        Me.L_nummer.Name = "L_nummer"
        '
        'T_nummer
        '
        Me.T_nummer.Location = New System.Drawing.Point(120, 38)
        Me.T_nummer.Size = New System.Drawing.Size(250, 20)
        Me.T_nummer.Name = "T_nummer"
        Me.T_nummer.TabIndex = 3
        '
        'L_naam
        '
        Me.L_naam.AutoSize = True
        Me.L_naam.Location = New System.Drawing.Point(12, 67)
        Me.L_naam.Text = "Naam"
        Me.L_naam.Name = "L_naam"
        '
        'T_naam
        '
        Me.T_naam.Location = New System.Drawing.Point(120, 64)
        Me.T_naam.Size = New System.Drawing.Size(250, 20)
        Me.T_naam.Name = "T_naam"
        Me.T_naam.TabIndex = 5
        '
        'L_adres
        '
        Me.L_adres.AutoSize = True
        Me.L_adres.Location = New System.Drawing.Point(12, 93)
        Me.L_adres.Text = "Adres"
        Me.L_adres.Name = "L_adres"
        '
        'T_adres
        '
        Me.T_adres.Location = New System.Drawing.Point(120, 90)
        Me.T_adres.Size = New System.Drawing.Size(250, 20)
        Me.T_adres.Name = "T_adres"
        Me.T_adres.TabIndex = 7
        '
        'L_postcode
        '
        Me.L_postcode.AutoSize = True
        Me.L_postcode.Location = New System.Drawing.Point(12, 119)
        Me.L_postcode.Text = "Postcode"
        Me.L_postcode.Name = "L_postcode"
        '
        'T_postcode
        '
        Me.T_postcode.Location = New System.Drawing.Point(120, 116)
        Me.T_postcode.Size = New System.Drawing.Size(250, 20)
        Me.T_postcode.Name = "T_postcode"
        Me.T_postcode.TabIndex = 9
        '
        'L_woonplaats
        '
        Me.L_woonplaats.AutoSize = True
        Me.L_woonplaats.Location = New System.Drawing.Point(12, 145)
        Me.L_woonplaats.Text = "Woonplaats"
        Me.L_woonplaats.Name = "L_woonplaats"
        '
        'T_woonplaats
        '
        Me.T_woonplaats.Location = New System.Drawing.Point(120, 142)
        Me.T_woonplaats.Size = New System.Drawing.Size(250, 20)
        Me.T_woonplaats.Name = "T_woonplaats"
        Me.T_woonplaats.TabIndex = 11
        '
        'L_jaar
        '
        Me.L_jaar.AutoSize = True
        Me.L_jaar.Location = New System.Drawing.Point(12, 171)
        Me.L_jaar.Text = "Eerste boekjaar"
        Me.L_jaar.Name = "L_jaar"
        '
        'N_jaar
        '
        Me.N_jaar.Location = New System.Drawing.Point(120, 168)
        Me.N_jaar.Size = New System.Drawing.Size(60, 20)
        Me.N_jaar.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.N_jaar.Minimum = New Decimal(New Integer() {1990, 0, 0, 0})
        Me.N_jaar.Value = New Decimal(New Integer() {2012, 0, 0, 0})
        Me.N_jaar.Name = "N_jaar"
        Me.N_jaar.TabIndex = 13
        '
        'TB_ok
        '
        Me.TB_ok.Location = New System.Drawing.Point(184, 202)
        Me.TB_ok.Size = New System.Drawing.Size(90, 23)
        Me.TB_ok.Image = My.Resources.Resources.ok
        Me.TB_ok.Text = "Ok"
        Me.TB_ok.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_ok.Name = "TB_ok"
        Me.TB_ok.TabIndex = 14
        '
        'TB_annuleer
        '
        Me.TB_annuleer.Location = New System.Drawing.Point(280, 202)
        Me.TB_annuleer.Size = New System.Drawing.Size(90, 23)
        Me.TB_annuleer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.TB_annuleer.Image = My.Resources.Resources.verwijder16
        Me.TB_annuleer.Text = "Annuleren"
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.TabIndex = 15
        '
        'nw_activa
        '
        Me.CancelButton = Me.TB_annuleer
        Me.ClientSize = New System.Drawing.Size(382, 237)
        Me.Text = "Nieuwe activastaat maken"
        Me.Controls.Add(Me.L_bestand)
        Me.Controls.Add(Me.T_bestand)
        Me.Controls.Add(Me.L_nummer)
        Me.Controls.Add(Me.T_nummer)
        Me.Controls.Add(Me.L_naam)
        Me.Controls.Add(Me.T_naam)
        Me.Controls.Add(Me.L_adres)
        Me.Controls.Add(Me.T_adres)
        Me.Controls.Add(Me.L_postcode)
        Me.Controls.Add(Me.T_postcode)
        Me.Controls.Add(Me.L_woonplaats)
        Me.Controls.Add(Me.T_woonplaats)
        Me.Controls.Add(Me.L_jaar)
        Me.Controls.Add(Me.N_jaar)
        Me.Controls.Add(Me.TB_ok)
        Me.Controls.Add(Me.TB_annuleer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "nw_activa"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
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
    Friend WithEvents N_jaar As System.Windows.Forms.NumericUpDown
    Friend WithEvents TB_ok As System.Windows.Forms.Button
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
End Class
