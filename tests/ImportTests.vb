''' <summary>
''' The import through the Menu's ribbon: importactiva makes the new activastaat, excelimport reads
''' a workbook laid out as importactiva.xlt (tests/importdrie.xls, tests/importfout.xls).
''' </summary>
Public Class ImportTests

    Private Shared Function Werkmap(ByVal naam As String) As String
        ' Workbooks are looked up three folders above the folder holding the test assembly.
        Dim bin As String = IO.Path.GetDirectoryName(GetType(ImportTests).Assembly.Location)
        Return IO.Path.GetFullPath(IO.Path.Combine(bin, "..", "..", "..", naam))
    End Function

    ''' <summary>Starts the import from the ribbon into a new data location; returns that folder.</summary>
    Private Shared Function Importeer(ByVal werkboek As String, ByVal ParamArray daarna() As Action(Of Form)) As String
        Dialogen.Reset()
        ' Each import gets its own new temp folder, so files from other runs cannot interfere.
        Dim map As String = IO.Path.Combine(IO.Path.GetTempPath(), "mitaro-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(map)
        ' The data location and method are set before the Menu is made, so the import uses this
        ' folder.
        mitaro.My.Settings.datalokatie = map
        mitaro.My.Settings.methode = "aw-rw"
        Dim m = Menu()
        ' The first action fills in and confirms the new activastaat. The second answers the Excel
        ' import that opens after it.
        Dialogen.Beantwoord(Sub(f)
                                Dim i = CType(f, mitaro.importactiva)
                                i.T_bestand.Text = "import"
                                i.T_nummer.Text = "7"
                                i.T_naam.Text = "Import BV"
                                i.N_jaar.Value = 2008
                                i.TB_ok.PerformClick()
                            End Sub,
                            Sub(f)
                                Dim excel = CType(f, mitaro.excelimport)
                                excel.T_bestand.Text = Werkmap(werkboek)
                                ' A message answered on OK means the import was refused; Mono keeps the
                                ' last DialogResult of a shown-again form, so that cannot tell.
                                Dim wachtend = Dialogen.Open
                                excel.TB_ok.PerformClick()
                                ' If a message consumed a queued action, the import was refused
                                ' and the excel form is still open, so cancelling closes it and
                                ' lets PerformClick return.
                                If Dialogen.Open < wachtend Then excel.TB_annuleer.PerformClick()
                            End Sub)
        ' Queued after the two import answers, so these answer the forms that open once the import
        ' is done.
        Dialogen.Beantwoord(daarna)
        m.RBimporteer.PerformClick()
        ' Checks that no form opened without an action waiting and that every queued action was
        ' used.
        Assert.Empty(Dialogen.Onverwacht)
        Assert.Equal(0, Dialogen.Open)
        Return map
    End Function

    <Fact>
    Public Sub Drie_activa_uit_Excel_staan_in_het_register()
        Dim rijen As New List(Of String)
        Dim kolom As String = ""
        Dim map = Importeer("importdrie.xls",
                            Sub(f)
                                Dim a = CType(f, mitaro.F_activa)
                                For Each r As DataGridViewRow In a.adgv.Rows
                                    ' Columns 11 and 10 are joined in that order. The dates are
                                    ' formatted as d-M-yyyy to match the expected strings.
                                    rijen.Add(String.Join("|", r.Cells(1).Value, r.Cells(2).Value, r.Cells(3).Value, Format(r.Cells(5).Value, "d-M-yyyy"), Format(r.Cells(6).Value, "d-M-yyyy"), r.Cells(7).Value, r.Cells(8).Value, r.Cells(11).Value, r.Cells(10).Value, r.Cells(16).Value, r.Cells(17).Value))
                                Next
                                ' Queued from inside the F_activa action. It is answered on a
                                ' later Idle within the column form's own modal loop.
                                Dialogen.Beantwoord(Sub(k)
                                                        kolom = CType(k, mitaro.F_kolom).L_import.Text
                                                        k.Close()
                                                    End Sub)
                                a.ME_Kolommen.PerformClick()
                                ' Closing F_activa ends its modal loop, so the ribbon click can
                                ' return to Importeer.
                                f.Close()
                            End Sub)
        Assert.Equal({"1|Gebouwen|Pand Dorpsstraat|1-1-2005|1-1-2005|250000|3|50000|10000|18000|15000",
                      "0|Inventaris|Bureau|1-7-2007|1-7-2007|2500,5|10|0|0|375,08|375,08",
                      "0|Machines|Draaibank|1-3-2006|1-4-2006|12000|20|2000|0|3750|3750"}, rijen.ToArray())
        Assert.Equal("cumulatieven geïmporteerd t/m 2007", kolom)
        Assert.Equal("Import BV", general.lees_nawveld(IO.Path.Combine(map, "import.las"), "Naam"))
    End Sub

    <Fact>
    Public Sub Een_onleesbare_datum_importeert_niets_en_noemt_de_rij()
        Dim bericht As New List(Of String)
        Dim activa As Integer = -1
        Dim map = Importeer("importfout.xls", Sub(f)
                                                  ' The row count is taken while the error message is
                                                  ' shown, so it shows nothing was written before the
                                                  ' refusal.
                                                  activa = general.CreateDataTable("SELECT * FROM activa").Rows.Count
                                                  Ok(bericht)(f)
                                              End Sub)
        ' Single requires exactly one captured message.
        Assert.Contains("Rij 3: datum onleesbaar", bericht.Single())
        Assert.Equal(0, activa)
        Assert.False(IO.File.Exists(IO.Path.Combine(map, "import.las")))
    End Sub
End Class
