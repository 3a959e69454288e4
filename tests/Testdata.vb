''' <summary>
''' Makes activastaten for the tests through the program's own general functions, and starts the
''' Menu the way the program does, without command-line arguments.
''' </summary>
Public Module Testdata
    Public Function NieuweLas(Optional ByVal jaar As String = "2008") As String
        Dim map As String = IO.Path.Combine(IO.Path.GetTempPath(), "mitaro-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(map)
        Dim pad As String = IO.Path.Combine(map, "klant.las")
        general.maak_activastaat(pad, "12", "Klant BV", "Dorpsstraat 1", "1234 AB", "Ergens", jaar)
        Return pad
    End Function

    ''' <summary>Adds an asset as the program writes it (dates as "1-7-2008"); returns its id.</summary>
    Public Function Activum(ByVal middel As String, ByVal investering As String, ByVal aanschaf As Double, ByVal perc As Double, Optional ByVal restwaarde As Double = 0, Optional ByVal gb_gw As String = "0", Optional ByVal groep As String = "Machines", Optional ByVal desinvest As String = "", Optional ByVal cum_afs As Double = 0) As Integer
        general.ExecuteSQL("INSERT INTO activa (gb_gw, Groep, Middel, gebouw, Investering, Ingebruik, Aanschaf, Afschperc, afs_p_c, Herinvres, Restwrd, rw_c, Dd_desinvest, Bedragdesinv, filter, cum_afs, cum_afs_c, fc, ondergrond) VALUES (?, ?, ?, 0, ?, ?, ?, ?, ?, 0, ?, ?, ?, 0, '', ?, ?, 'f', '0')",
                           gb_gw, groep, middel, investering, investering, aanschaf, perc, perc, restwaarde, restwaarde, desinvest, cum_afs, cum_afs)
        Dim id As Integer = CInt(general.ExecuteSQLReturn("SELECT max(id) FROM activa"))
        general.ExecuteSQL("UPDATE activa SET gebouw = id WHERE id = ?", id)
        Return id
    End Function

    ''' <summary>The Menu of this thread, loaded once as the program loads it.</summary>
    Public Function Menu() As mitaro.Menu
        Dim m As mitaro.Menu = mitaro.My.MyProject.Forms.Menu
        If Not m.Visible Then
            Dim veld = GetType(Microsoft.VisualBasic.ApplicationServices.ConsoleApplicationBase).GetField("arguments", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            veld.SetValue(mitaro.My.MyProject.Application, New ObjectModel.ReadOnlyCollection(Of String)(New List(Of String)))
            m.Show()
        End If
        Return m
    End Function

    ''' <summary>
    ''' Opens pad from the Menu with this methode, runs actie in F_activa, closes it (which saves) and
    ''' checks that every dialog was answered as queued.
    ''' </summary>
    Public Sub InRegister(ByVal pad As String, ByVal actie As Action(Of mitaro.F_activa), Optional ByVal methode As String = "aw-rw")
        Dialogen.Reset()
        mitaro.My.Settings.methode = methode
        Dialogen.Beantwoord(Sub(f)
                                Try
                                    actie(CType(f, mitaro.F_activa))
                                Finally
                                    f.Close()
                                End Try
                            End Sub)
        OpenRecent(pad)
        Assert.Empty(Dialogen.Onverwacht)
        Assert.Equal(0, Dialogen.Open)
    End Sub

    ''' <summary>Opens pad from the Menu's recent list, as a user clicking it would.</summary>
    Public Sub OpenRecent(ByVal pad As String)
        Dim m = Menu()
        mitaro.My.Settings.ro1 = pad
        m.Ro1T.PerformClick()
    End Sub
End Module
