Imports mitaro

''' <summary>
''' Afschrijvingen en boekjaren door de knoppen en menu's van F_activa. De verwachte bedragen zijn
''' met de hand uit de regels berekend (basis x % x dagen in gebruik / dagen in het jaar).
''' </summary>
Public Class AfschrijvingTests

    ''' <summary>Opent pad, voert actie uit op F_activa en sluit; controleert dat alle dialogen kwamen.</summary>
    Private Shared Sub Open(ByVal pad As String, ByVal methode As String, ByVal actie As Action(Of F_activa))
        mitaro.My.Settings.methode = methode
        Dialogen.Beantwoord(Sub(f)
                                actie(CType(f, F_activa))
                                f.Close()
                            End Sub)
        OpenRecent(pad)
        Assert.Empty(Dialogen.Onverwacht)
        Assert.Equal(0, Dialogen.Open)
    End Sub

    ''' <summary>Bedragen per middel uit de activastaat, afgerond op centen.</summary>
    Private Shared Function Waarden(ByVal veld As String) As Dictionary(Of String, Double)
        Dim d As New Dictionary(Of String, Double)
        For Each r As DataRow In general.CreateDataTable("SELECT Middel, " & veld & " FROM activa").Rows
            d(r(0).ToString) = Math.Round(CDbl(r(1)), 2)
        Next
        Return d
    End Function

    Private Shared Sub Woz(ByVal id As Integer, ByVal jaar As String, ByVal waarde As Double, ByVal eigen As String)
        general.ExecuteSQL("INSERT INTO woz (Middel, jaar, woz, Waarde_grond, eigengebruik) VALUES (?, ?, ?, 0, ?)", id, jaar, waarde, eigen)
    End Sub

    Private Shared Sub Roep(ByVal a As F_activa, ByVal naam As String, ByVal ParamArray args() As Object)
        GetType(F_activa).GetMethod(naam, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(a, args)
    End Sub

    <Fact>
    Public Sub Bereken_afschrijvingen_geeft_de_bedragen_van_het_jaar_en_de_lijst()
        Dialogen.Reset()
        Dim pad = NieuweLas()
        Activum("Machine", "1-7-2008", 10000, 20, 1000)
        Activum("Auto", "1-1-2005", 30000, 20, cum_afs:=18000)
        Activum("Printer", "1-1-2006", 5000, 20, desinvest:="30-6-2008", cum_afs:=2000)
        Woz(Activum("Pand", "1-1-2000", 200000, 3, gb_gw:="1", groep:="Gebouwen", cum_afs:=48000), "2008", 300000, "J")
        Dim naam As String = "", rijen As Integer, toets As String = ""
        Open(pad, "aw-rw", Sub(a)
                               Dialogen.Beantwoord(Sub(t)
                                                       toets = String.Join("/", CType(t, F_toets_bdmwaarde).LV.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
                                                       t.DialogResult = DialogResult.OK
                                                   End Sub,
                                                   Sub(l)
                                                       Dim rapport = CType(CType(l, F_las_afs).CrystalReportViewer1.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                                                       naam = rapport.Tabellen.Tables("NAW").Rows(0)("Naam").ToString
                                                       rijen = rapport.Tabellen.Tables("activa").Rows.Count
                                                       l.DialogResult = DialogResult.OK
                                                   End Sub)
                               a.bt_ber_afs.PerformClick()
                           End Sub)
        Assert.Equal("GEEN licentie", naam)
        Assert.Equal(4, rijen)
        Dim afs = Waarden("afs"), afs_c = Waarden("afs_c")
        ' 9000 x 20 % x 184 / 366; 6000 hele jaar; 1000 x 182 / 366 tot 30-6.
        Assert.Equal(904.92, afs("Machine"))
        Assert.Equal(904.92, afs_c("Machine"))
        Assert.Equal(6000.0, afs("Auto"))
        Assert.Equal(497.27, afs("Printer"))
        Assert.Equal(497.27, afs_c("Printer"))
        ' Pand: boekwaarde 152000 - 6000 zou onder 50 % van 300000 komen: fiscaal 2000, commercieel 6000.
        Assert.Equal(2000.0, afs("Pand"))
        Assert.Equal(6000.0, afs_c("Pand"))
        Assert.Equal(4000.0, Waarden("woz_cor")("Pand"))
        Assert.Equal("Pand/300000,00/150000,00/150000,00/4000,00", toets)
        Assert.Equal("Klant BV", general.lees_nawveld(pad, "Naam"))
    End Sub
End Class
