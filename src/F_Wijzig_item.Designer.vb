<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Wijzig_item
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
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.TLP = New System.Windows.Forms.TableLayoutPanel
        Me.TXTomschrijving = New System.Windows.Forms.TextBox
        Me.T_groep = New System.Windows.Forms.TextBox
        Me.K_groep = New System.Windows.Forms.Button
        Me.CB_soort = New System.Windows.Forms.ComboBox
        Me.Txtdatinvest = New System.Windows.Forms.TextBox
        Me.Txtdatingebr = New System.Windows.Forms.TextBox
        Me.Txtcomingebr = New System.Windows.Forms.TextBox
        Me.Txtaanschaf = New System.Windows.Forms.TextBox
        Me.txthir = New System.Windows.Forms.TextBox
        Me.Txtpercfisc = New System.Windows.Forms.TextBox
        Me.Txtperccom = New System.Windows.Forms.TextBox
        Me.txtrwfisc = New System.Windows.Forms.TextBox
        Me.txtrwcom = New System.Windows.Forms.TextBox
        Me.Cbwa = New System.Windows.Forms.CheckBox
        Me.Cbherw = New System.Windows.Forms.CheckBox
        Me.CB_volgende = New System.Windows.Forms.CheckBox
        Me.TB_toevoegen = New System.Windows.Forms.Button
        Me.TB_annuleer = New System.Windows.Forms.Button
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TLP.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(420, 24)
        '
        'TLP
        '
        Me.TLP.ColumnCount = 3
        Me.TLP.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TLP.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.TLP.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TLP.Location = New System.Drawing.Point(6, 28)
        Me.TLP.Name = "TLP"
        Me.TLP.Size = New System.Drawing.Size(410, 420)
        Dim teksten() As String = {"Omschrijving", "Groep", "Activasoort", "Datum investering", "Fiscaal ingebruik", "Com. ingebruik", "Investeringsbedrag", "H.I.R.", "Afs.perc. fiscaal", "Afs.perc. com", "Restwaarde fisc", "Restwaarde com", "Willekeurige afschrijving", "Herwaardering *", ""}
        Dim invoer() As System.Windows.Forms.Control = {Me.TXTomschrijving, Me.T_groep, Me.CB_soort, Me.Txtdatinvest, Me.Txtdatingebr, Me.Txtcomingebr, Me.Txtaanschaf, Me.txthir, Me.Txtpercfisc, Me.Txtperccom, Me.txtrwfisc, Me.txtrwcom, Me.Cbwa, Me.Cbherw, Me.CB_volgende}
        For i As Integer = 0 To invoer.Length - 1
            Me.TLP.Controls.Add(New System.Windows.Forms.Label With {.Text = teksten(i), .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, i)
            invoer(i).Dock = System.Windows.Forms.DockStyle.Fill
            invoer(i).TabIndex = i
            Me.TLP.Controls.Add(invoer(i), 1, i)
        Next
        Me.TLP.Controls.Add(Me.K_groep, 2, 1)
        Me.K_groep.Size = New System.Drawing.Size(30, 22)
        Me.K_groep.Text = "..."
        Me.K_groep.TabStop = False
        Me.CB_soort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_soort.Items.AddRange(F_K_gb_gw.soorten)
        Me.TXTomschrijving.MaxLength = 50
        Me.CB_volgende.Text = "Hierna nog een activum toevoegen"
        Me.CB_volgende.Visible = False
        '
        'TB_toevoegen
        '
        Me.TB_toevoegen.BackColor = System.Drawing.Color.White
        Me.TB_toevoegen.Image = My.Resources.Resources.ok
        Me.TB_toevoegen.Location = New System.Drawing.Point(250, 455)
        Me.TB_toevoegen.Name = "TB_toevoegen"
        Me.TB_toevoegen.Size = New System.Drawing.Size(70, 25)
        Me.TB_toevoegen.TabIndex = 20
        Me.TB_toevoegen.Text = "Ok"
        Me.TB_toevoegen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TB_annuleer
        '
        Me.TB_annuleer.BackColor = System.Drawing.Color.White
        Me.TB_annuleer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.TB_annuleer.Image = My.Resources.Resources.verwijder16
        Me.TB_annuleer.Location = New System.Drawing.Point(326, 455)
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.Size = New System.Drawing.Size(85, 25)
        Me.TB_annuleer.TabIndex = 21
        Me.TB_annuleer.Text = "Annuleer"
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'F_Wijzig_item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.TB_annuleer
        Me.ClientSize = New System.Drawing.Size(420, 488)
        Me.Controls.Add(Me.TLP)
        Me.Controls.Add(Me.TB_toevoegen)
        Me.Controls.Add(Me.TB_annuleer)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "F_Wijzig_item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wijzigen activum"
        Me.TLP.ResumeLayout(False)
        Me.TLP.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TLP As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TXTomschrijving As System.Windows.Forms.TextBox
    Friend WithEvents T_groep As System.Windows.Forms.TextBox
    Friend WithEvents K_groep As System.Windows.Forms.Button
    Friend WithEvents CB_soort As System.Windows.Forms.ComboBox
    Friend WithEvents Txtdatinvest As System.Windows.Forms.TextBox
    Friend WithEvents Txtdatingebr As System.Windows.Forms.TextBox
    Friend WithEvents Txtcomingebr As System.Windows.Forms.TextBox
    Friend WithEvents Txtaanschaf As System.Windows.Forms.TextBox
    Friend WithEvents txthir As System.Windows.Forms.TextBox
    Friend WithEvents Txtpercfisc As System.Windows.Forms.TextBox
    Friend WithEvents Txtperccom As System.Windows.Forms.TextBox
    Friend WithEvents txtrwfisc As System.Windows.Forms.TextBox
    Friend WithEvents txtrwcom As System.Windows.Forms.TextBox
    Friend WithEvents Cbwa As System.Windows.Forms.CheckBox
    Friend WithEvents Cbherw As System.Windows.Forms.CheckBox
    Friend WithEvents CB_volgende As System.Windows.Forms.CheckBox
    Friend WithEvents TB_toevoegen As System.Windows.Forms.Button
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
