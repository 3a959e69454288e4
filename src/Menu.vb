Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading.Thread

Public Class Menu

    ''' <summary>
    ''' Returns the same value that Menu_Load compares against to decide whether to fill in the site
    ''' defaults.
    ''' </summary>
    Public Function GetDomainName() As String
        Return SystemInformation.UserDomainName
    End Function
    Private Sub Menu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The order of steps matters. The form stays hidden behind the splash while the temp folder,
    ''' licence and recent list are prepared. Only after the pause does the menu show and its size
    ''' get locked.
    ''' </summary>
    Private Sub Menu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The flag is forced off just before it is tested, so Button1, which opens vierwkntabel,
        ' is hidden on every start.
        ontwikkeling = False
        If Not ontwikkeling Then
            Button1.Visible = False
        End If
        Me.Hide()
        ' The version and the import flag are written and saved on every start, so each session
        ' begins with import set to False.
        My.Settings.versie = "2012.3"
        My.Settings.import = False
        My.Settings.Save()
        Label2.Text = My.Settings.versie
        Splash_las.Show()
        Splash_las.Update()
        ' templas is deleted with all its contents and then created again empty, so nothing left
        ' by an earlier run survives.
        templas = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\templas"
        If My.Computer.FileSystem.DirectoryExists(templas) Then
            My.Computer.FileSystem.DeleteDirectory(templas, FileIO.DeleteDirectoryOption.DeleteAllContents)
        End If
        My.Computer.FileSystem.CreateDirectory(templas)
        ' The result of registreer decides whether the time check below is started and whether the
        ' licence end date is checked.
        licentie = registreer()
        If licentie Then
            ' The time check runs on a worker thread so that a slow or absent network does not
            ' hold up loading. It may still set licentie to False later.
            Dim getTimeThread As New BackgroundWorker()
            AddHandler getTimeThread.DoWork, AddressOf OnWork
            getTimeThread.RunWorkerAsync()
        End If
        vul_mru()
        ' Blocks the UI thread for two seconds, which keeps the splash visible even when loading
        ' is quick.
        Sleep(2000)
        Splash_las.Close()
        Me.Show()
        System.Windows.Forms.Application.DoEvents()
        ' Setting the minimum and maximum to the current size makes the window fixed in size.
        MinimumSize = Me.Size
        MaximumSize = Me.Size

        ' For one specific Windows domain, empty settings for data location, mail server and mail
        ' address get defaults. Values already set are kept, and the result is saved.
        If SystemInformation.UserDomainName = "RENBEDOR" Then
            If My.Settings.datalokatie.ToString = "" Then
                My.Settings.datalokatie = "I:\data\afs"
            End If
            If My.Settings.mailserver.ToString = "" Then
                My.Settings.mailserver = "notes02.renbedor.example"
            End If
            If My.Settings.mailadres.ToString = "" Then
                ' Mid after the last backslash drops the domain of the Windows user name
                ' ("DOMEIN\gebruiker").
                My.Settings.mailadres = Mid(My.User.Name.ToString(), InStrRev(My.User.Name.ToString(), "\") + 1) & "@renbedor.example"
            End If
            My.Settings.Save()
        End If
        If licentie Then
            Dim actie, restdagen
            ' restdagen is a TimeSpan. Its whole days are turned into text and then compared with
            ' 15 as a number. An end date ten days ahead gives 10 and shows the warning. One
            ' ending today gives 0, and one already past gives a negative count, so both show it
            ' too.
            restdagen = lic_einddatum.Subtract(DateTime.Today)
            actie = restdagen.days.ToString
            If actie < 15 Then
                F_afs_dialog.Text = "Waarschuwing licentie"
                F_afs_dialog.label1.Text = "Licentie eindigt per " & lic_einddatum
                F_afs_dialog.TS_annuleren.Visible = False
                F_afs_dialog.TS_ok.Visible = True
                F_afs_dialog.ShowDialog()
            End If
        End If
        ' The first command-line argument is taken as a file path and opened straight away,
        ' without the picker.
        If My.Application.CommandLineArgs.Count <> 0 Then
            activapath = My.Application.CommandLineArgs.Item(0)
            open_av()
        End If
        L_licentie.Text = "Licentie naam " & lic_naam & ",  einddatum " & lic_einddatum & "."
    End Sub

    ''' <summary>
    ''' With no data location set, the storage settings dialog is shown first, and the picker then
    ''' starts in that folder.
    ''' </summary>
    Private Sub RBopen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBopen.Click, LinkLabel1.Click
        If My.Settings.datalokatie.ToString = "" Then
            F_inifile.ShowDialog()
        End If
        Dim fBrowse As New OpenFileDialog
        ' Two filters are offered, and FilterIndex 1 preselects the .las one.
        fBrowse.Filter = "activa staten (*.las)|*.las|Lasbackup (*.lasbak)|*.lasbak"
        fBrowse.Title = "Selecteer een activastaat"
        fBrowse.InitialDirectory = My.Settings.datalokatie
        fBrowse.FilterIndex = 1

        If fBrowse.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The extension is compared without regard to case, as open_av does, so ".LAS" is
            ' taken too. A refused choice reopens the picker, and Cancel ends the loop.
            If fBrowse.FileName.EndsWith(".las", StringComparison.OrdinalIgnoreCase) = True Or fBrowse.FileName.EndsWith(".lasbak", StringComparison.OrdinalIgnoreCase) Then
                activapath = fBrowse.FileName
                open_av()
            Else
                F_afs_dialog.Text = "Selecteer activastaat."
                F_afs_dialog.label1.Text = "GEEN geldige activastaat geselecteerd !!"
                F_afs_dialog.TS_annuleren.Visible = False
                F_afs_dialog.TS_ok.Visible = True
                F_afs_dialog.ShowDialog()
                ' PerformClick re-enters this handler, so the picker opens again after the
                ' message.
                RBopen.PerformClick()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Expects activapath to hold the path to open. A missing file gives an error message and
    ''' reopens the picker. Otherwise it prepares the file in a fixed order: backup or restore,
    ''' recent list, method, connection string, then schema steps and the modal main form.
    ''' </summary>
    Private Sub open_av()
        Me.RBrecent.CloseDropDown()
        If My.Computer.FileSystem.FileExists(activapath) = False Then
            F_afs_dialog.Text = "Fout"
            F_afs_dialog.label1.Text = "Activastaat niet gevonden"
            F_afs_dialog.TS_annuleren.Visible = False
            F_afs_dialog.TS_ok.Visible = True
            F_afs_dialog.ShowDialog()
            RBopen.PerformClick()
        Else
            Dim bestand, vingerpos
            ' vingerpos is the position of the last dot, and bestand keeps the path up to and
            ' including it. For "C:\d\x.las", bestand is "C:\d\x.", and the file is copied to
            ' "C:\d\x.lasbak". For "C:\d\x.lasbak", the last three characters are "bak". The
            ' backup is then copied over "C:\d\x.las", which becomes the path that is opened.
            vingerpos = InStrRev(activapath, ".")
            bestand = Mid(activapath, 1, vingerpos)
            If LCase(Microsoft.VisualBasic.Right(activapath, 3)) = "las" Then
                My.Computer.FileSystem.CopyFile(activapath, activapath & "bak", True)
            Else
                My.Computer.FileSystem.CopyFile(activapath, bestand & "las", True)
                activapath = bestand & "las"
            End If
            ' De lijstveld moru in de databank wordt vervangen door een settings mru 
            mru()
            ' The value "init" means no method has been chosen yet, so the method dialog is shown
            ' before the file is used.
            If My.Settings.methode = "init" Then
                F_methode.ShowDialog()
            End If
            ' Built from the chosen file before the schema steps below run.
            cnnString = "Provider=Microsoft.Jet.OleDb.4.0;data source=" & activapath & ""
            If Not DoesFieldExist("NAW", "methode", activapath) Then
                ' When DoesFieldExist returns False, every NAW row gets the current method
                ' setting. Single quotes are doubled for the SQL literal, so a'b is written as
                ' a''b.
                ExecuteSQL("UPDATE NAW SET methode = '" & Replace(My.Settings.methode.ToString, "'", "''") & "' ")
            End If
            ' grondslag is read back from NAW after the possible update above, so it reflects what
            ' the file now holds.
            grondslag = lees_nawveld(activapath, "methode")
            If Not DoesFieldExist("NAW", "importjaar", activapath) Then
                ExecuteSQL("UPDATE NAW SET importjaar = '0'")
            End If
            DoesFieldExist("NAW", "dagboek", activapath)
            DoesFieldExist("NAW", "boekjaar1", activapath)
            ' Each missing table is created with its column layout, and existing tables are left
            ' as they are. Opening the same file again therefore changes nothing further.
            If Not existTable("opmerkingen") Then
                ExecuteSQL("CREATE TABLE opmerkingen ([Id] COUNTER, [activaid] integer, [jaar] TEXT(4), [opm] TEXT(250), [soort] TEXT(1))")
            End If
            If Not existTable("grtbk") Then
                ExecuteSQL("CREATE TABLE grtbk ([Id] COUNTER, [groep] TEXT(100), [vw] TEXT(20), [vwoms] TEXT(100), [bal] TEXT(20), [baloms] TEXT(100))")
            End If
            If Not existTable("edoc") Then
                ExecuteSQL("CREATE TABLE edoc ([Id] COUNTER PRIMARY KEY, [activumnr] integer, [beschrijving] TEXT(100), [bestandsnaam] TEXT(100), [bestand] image)")
            End If
            If Not existTable("log") Then
                ExecuteSQL("CREATE TABLE log ([Id] COUNTER, [activaid] integer, [activaoms] TEXT(50), [boekjaar] TEXT(4), [gebruiker] TEXT(50), [datum] DATETIME, [veld] TEXT(50), [oud] TEXT(50), [nieuw] TEXT(50))")
            End If
            If Not existTable("extra") Then
                ExecuteSQL("CREATE TABLE extra ([Id] COUNTER PRIMARY KEY, [activumnr] integer, [kostenplaatsid] integer, [lokatieid] integer)")
            End If
            If Not existTable("kostenplaats") Then
                ExecuteSQL("CREATE TABLE kostenplaats ([Id] COUNTER PRIMARY KEY, [code] text(50), [omschrijving] text(150))")
            End If
            If Not existTable("lokatie") Then
                ExecuteSQL("CREATE TABLE lokatie ([Id] COUNTER PRIMARY KEY, [code] text(50), [omschrijving] text(150))")
            End If
            ' The menu is hidden while the main form is shown modally, and it comes back when that
            ' form returns.
            Me.Hide()
            If F_activa.ShowDialog() = Windows.Forms.DialogResult.Abort Then
                ' On Abort the backup is copied over the .las file. This undoes everything written
                ' during the session, including the structure changes above.
                My.Computer.FileSystem.CopyFile(activapath & "bak", bestand & "las", True)
            End If
            Me.Show()
            ' Redraws the recent entries, because mru changed the settings earlier in this method.
            vul_mru()
        End If
    End Sub

    ''' <summary>
    ''' F1 runs the help button. Escape closes and disposes the menu.
    ''' </summary>
    Private Sub Menu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                RBhelp.PerformClick()
            Case Keys.Escape
                Me.Close()
                Me.Dispose()
        End Select
    End Sub
    Private Sub RBnieuw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBnieuw.Click, LinkLabel2.Click
        ' Once nw_activa returns OK, open_av opens whatever activapath holds.
        If nw_activa.ShowDialog() = Windows.Forms.DialogResult.OK Then
            open_av()
        End If
    End Sub
    Private Sub RBinfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBinfo.Click
        F_licentie.ShowDialog()
    End Sub

    Private Sub RBopslag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBopslag.Click
        F_inifile.ShowDialog()
    End Sub

    Private Sub RBgrondslag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBgrondslag.Click
        F_methode.ShowDialog()
    End Sub

    Private Sub RBkopieer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBkopieer.Click
        F_opslaan_als.ShowDialog()
    End Sub
    Private Sub RBverwijder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBverwijder.Click
        F_del_activastaat.ShowDialog()
    End Sub
    Private Sub RBcompact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBcompact.Click
        F_comprimeer.ShowDialog()
    End Sub

    ''' <summary>
    ''' Both the help button and LinkLabel3 open the help page in the default browser. Any failure
    ''' to start it shows a message suggesting there is no internet connection.
    ''' </summary>
    Private Sub RBhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBhelp.Click, LinkLabel3.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://www.helpdesk.example/drupal/Faq/A9")
        Catch
            MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
        End Try
    End Sub

    Private Sub RBleeslic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBleeslic.Click
        F_licentie.ShowDialog()
    End Sub

    Private Sub RBtemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtemplate.Click
        Try
            ' The template file sits next to the executable and is opened with whatever program is
            ' associated with it.
            System.Diagnostics.Process.Start(Application.StartupPath & "\importactiva.xlt")
        Catch
            MsgBox("Sjabloon kan niet geopend worden", MsgBoxStyle.Information, "Sjabloon")
        End Try
    End Sub

    ''' <summary>
    ''' The import flag is True while the two import dialogs run. If the second dialog is not
    ''' confirmed, the file at activapath is deleted and the method returns early. On that path, and
    ''' when the first dialog is cancelled, the flag stays True until Menu_Load resets it at the
    ''' next start.
    ''' </summary>
    Private Sub RBimporteer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBimporteer.Click

        My.Settings.import = True
        If importactiva.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If excelimport.ShowDialog() = Windows.Forms.DialogResult.OK Then
                open_av()
            Else
                If My.Computer.FileSystem.FileExists(activapath) Then
                    My.Computer.FileSystem.DeleteFile(activapath)
                End If
                Exit Sub
            End If
            My.Settings.import = False
        End If
    End Sub

    Private Sub bestanden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bestanden.Click
        RBopen.PerformClick()
    End Sub
    ''' <summary>
    ''' Empties all ten slots, and vul_mru then hides every entry together with the clear-history
    ''' item.
    ''' </summary>
    Private Sub RoWis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RoWis.Click
        My.Settings.ro10 = ""
        My.Settings.ro9 = ""
        My.Settings.ro8 = ""
        My.Settings.ro7 = ""
        My.Settings.ro6 = ""
        My.Settings.ro5 = ""
        My.Settings.ro4 = ""
        My.Settings.ro3 = ""
        My.Settings.ro2 = ""
        My.Settings.ro1 = ""
        vul_mru()
    End Sub
    ''' <summary>
    ''' Each slot with a path is shown with that path as its text and its own icon, and empty slots
    ''' are hidden. ro1 is the newest slot, so an empty ro1 is taken to mean the whole list is
    ''' empty, and the clear-history item and separator are hidden too.
    ''' </summary>
    Private Sub vul_mru()
        If String.IsNullOrEmpty(My.Settings.ro1.ToString) Then
            Me.Ro1T.Visible = False
            Me.Ro1T.SmallImage = Nothing
        Else
            Me.Ro1T.Text = My.Settings.ro1.ToString
            Me.Ro1T.Visible = True
            Me.Ro1T.SmallImage = My.Resources.Resources._010
        End If
        If String.IsNullOrEmpty(My.Settings.ro2.ToString) Then
            Me.Ro2T.Visible = False
            Me.Ro2T.SmallImage = Nothing
        Else
            Me.Ro2T.Text = My.Settings.ro2.ToString
            Me.Ro2T.Visible = True
            Me.Ro2T.SmallImage = My.Resources.Resources._001
        End If

        If String.IsNullOrEmpty(My.Settings.ro3.ToString) Then
            Me.Ro3T.Visible = False
            Me.Ro3T.SmallImage = Nothing
        Else
            Me.Ro3T.Text = My.Settings.ro3.ToString
            Me.Ro3T.Visible = True
            Me.Ro3T.SmallImage = My.Resources.Resources._002
        End If

        If String.IsNullOrEmpty(My.Settings.ro4.ToString) Then
            Me.Ro4T.Visible = False
            Me.Ro4T.SmallImage = Nothing
        Else
            Me.Ro4T.Text = My.Settings.ro4.ToString
            Me.Ro4T.Visible = True
            Me.Ro4T.SmallImage = My.Resources.Resources._003
        End If

        If String.IsNullOrEmpty(My.Settings.ro5.ToString) Then
            Me.Ro5T.Visible = False
            Me.Ro5T.SmallImage = Nothing
        Else
            Me.Ro5T.Text = My.Settings.ro5.ToString
            Me.Ro5T.Visible = True
            Me.Ro5T.SmallImage = My.Resources.Resources._004
        End If

        If String.IsNullOrEmpty(My.Settings.ro6.ToString) Then
            Me.Ro6T.Visible = False
            Me.Ro6T.SmallImage = Nothing
        Else
            Me.Ro6T.Text = My.Settings.ro6.ToString
            Me.Ro6T.Visible = True
            Me.Ro6T.SmallImage = My.Resources.Resources._005
        End If

        If String.IsNullOrEmpty(My.Settings.ro7.ToString) Then
            Me.Ro7T.Visible = False
            Me.Ro7T.SmallImage = Nothing
        Else
            Me.Ro7T.Text = My.Settings.ro7.ToString
            Me.Ro7T.Visible = True
            Me.Ro7T.SmallImage = My.Resources.Resources._006
        End If

        If String.IsNullOrEmpty(My.Settings.ro8.ToString) Then
            Me.Ro8T.Visible = False
            Me.Ro8T.SmallImage = Nothing
        Else
            Me.Ro8T.Text = My.Settings.ro8.ToString
            Me.Ro8T.Visible = True
            Me.Ro8T.SmallImage = My.Resources.Resources._007
        End If

        If String.IsNullOrEmpty(My.Settings.ro9.ToString) Then
            Me.Ro9T.Visible = False
            Me.Ro9T.SmallImage = Nothing
        Else
            Me.Ro9T.Text = My.Settings.ro9.ToString
            Me.Ro9T.Visible = True
            Me.Ro9T.SmallImage = My.Resources.Resources._008
        End If

        If String.IsNullOrEmpty(My.Settings.ro10.ToString) Then
            Me.Ro10T.Visible = False
            Me.Ro10T.SmallImage = Nothing
        Else
            Me.Ro10T.Text = My.Settings.ro10.ToString
            Me.Ro10T.Visible = True
            Me.Ro10T.SmallImage = My.Resources.Resources._009
        End If

        If String.IsNullOrEmpty(My.Settings.ro1.ToString) Then
            Me.RoWis.Visible = False
            Me.RoWis.SmallImage = Nothing
            Me.RBsep.Visible = False
        Else
            Me.RoWis.Text = "Wis historie"
            Me.RBsep.Visible = True
            Me.RoWis.Visible = True
            Me.RoWis.SmallImage = My.Resources.Resources.verwijder16
        End If


    End Sub
    ''' <summary>
    ''' Each recent entry reads its path from its settings slot rather than from the button text. If
    ''' the file has since gone, open_av shows the error and reopens the picker.
    ''' </summary>
    Private Sub Ro1T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ro1T.Click
        activapath = My.Settings.ro1.ToString
        open_av()
    End Sub

    Private Sub Ro2T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ro2T.Click
        activapath = My.Settings.ro2.ToString
        open_av()
    End Sub

    Private Sub Ro3T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ro3T.Click
        activapath = My.Settings.ro3.ToString
        open_av()
    End Sub

    Private Sub Ro4T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ro4T.Click
        activapath = My.Settings.ro4.ToString
        open_av()
    End Sub

    Private Sub Ro5T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ro5T.Click
        activapath = My.Settings.ro5.ToString
        open_av()
    End Sub

    Private Sub Ro6T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ro6T.Click
        activapath = My.Settings.ro6.ToString
        open_av()
    End Sub

    Private Sub Ro7T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ro7T.Click
        activapath = My.Settings.ro7.ToString
        open_av()
    End Sub

    Private Sub Ro8T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ro8T.Click
        activapath = My.Settings.ro8.ToString
        open_av()
    End Sub

    Private Sub Ro9T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ro9T.Click
        activapath = My.Settings.ro9.ToString
        open_av()
    End Sub

    Private Sub Ro10T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ro10T.Click
        activapath = My.Settings.ro10.ToString
        open_av()
    End Sub
    ''' <summary>
    ''' Shifts every slot down by one and puts activapath in ro1, and the entry that was in ro10
    ''' drops off. Nothing changes when the path is already first. Only ro1 is compared, so with A,
    ''' B, C listed, opening B gives B, A, B, C.
    ''' </summary>
    Private Sub mru()
        If Not My.Settings.ro1 = activapath Then
            My.Settings.ro10 = My.Settings.ro9
            My.Settings.ro9 = My.Settings.ro8
            My.Settings.ro8 = My.Settings.ro7
            My.Settings.ro7 = My.Settings.ro6
            My.Settings.ro6 = My.Settings.ro5
            My.Settings.ro5 = My.Settings.ro4
            My.Settings.ro4 = My.Settings.ro3
            My.Settings.ro3 = My.Settings.ro2
            My.Settings.ro2 = My.Settings.ro1
            My.Settings.ro1 = activapath
        End If
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Me.Close()
    End Sub

    Private Sub Ts_url_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            System.Diagnostics.Process.Start("http://www.helpdesk.example/faq.html")
        Catch
            MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
        End Try
    End Sub
    ''' <summary>
    ''' Implements a daytime-protocol query on TCP port 13. It reads one byte at a time until a
    ''' carriage return (value 13) or the end of the stream. It then parses the reply and compares
    ''' it with the local clock.
    ''' </summary>
    Private Sub OnWork(ByVal sender As Object, ByVal e As DoWorkEventArgs)  'haal tijd op
        Dim myTime As Date = New Date
        Dim tcpServer As String = "time-a.nist.gov"
        Dim compareDate As Date = New Date
        compareDate = Nothing
        Try
            'access NIST incocent internet presence using TCP
            Dim tcpClient As System.Net.Sockets.TcpClient = New TcpClient()
            If tcpClient.Connected = True Then tcpClient.Close()
            tcpClient.Connect(tcpServer, 13)

            'Read response, convert to datetime 
            Dim networkStream As NetworkStream = tcpClient.GetStream()
            Dim bytesReceived As Int32
            Dim chars(0) As Char
            Dim chRead As Char
            Dim datetimeSB As StringBuilder = New StringBuilder()
            Do
                bytesReceived = networkStream.ReadByte
                If (bytesReceived = -1) Then Exit Do
                chars(0) = Convert.ToChar(bytesReceived)
                chRead = chars(0)
                datetimeSB.Append(chRead.ToString)
            Loop While bytesReceived <> 13
            tcpClient.Close()

            If datetimeSB.Length > 0 Then
                Dim str As String
                Dim arr() As String
                str = datetimeSB.ToString
                If str.Contains(" ") Then
                    arr = str.Split(CChar(" "))
                    ' The reply is split on spaces. The second field must be an eight-character
                    ' date in yy-mm-dd form and the third an eight-character time in hh:mm:ss
                    ' form, or no comparison is made.
                    If arr(1).Length = 8 And arr(2).Length = 8 Then
                        Dim arrD As String() = Split(arr(1), "-")
                        Dim arrT As String() = Split(arr(2), ":")
                        ' 2000 is added to the two-digit year, and the time is taken as UTC.
                        Dim utcDateTime As Date = New Date(2000 + CInt(arrD(0)), CInt(arrD(1)), CInt(arrD(2)), CInt(arrT(0)), CInt(arrT(1)), CInt(arrT(2)))
                        Dim localTimeDifference As Integer = 0
                        ' The "zzzz" format gives an offset such as "+02:00". Its first three
                        ' characters, "+02", become 2 through Val, and "-05:00" gives -5. Only
                        ' whole hours are added.
                        localTimeDifference = Val(Now.ToString("zzzz").Substring(0, 3))
                        If localTimeDifference <> 0 Then
                            'The time retrieved is UTC (Universal Coordinated Time, 
                            'equivalent to Greenwich Mean Time), so convert to local
                            utcDateTime = utcDateTime.AddHours(localTimeDifference)
                        End If
                        compareDate = utcDateTime
                    End If
                End If
            End If
        Catch ex As Exception
            compareDate = Nothing
        End Try

        ' compareDate stays Nothing when the connection, reading or parsing fails, and then no
        ' check is made. Only day-of-month values are subtracted. A server day of 15 against a
        ' local day of 14 gives 1, which disables the licence. A local day ahead of the server
        ' gives a negative result and changes nothing.
        If compareDate <> Nothing Then
            If (CDate(compareDate).Day - CDate(Now).Day) >= 1 Then
                F_afs_dialog.Text = "Systeem datum."
                F_afs_dialog.label1.Text = "Systeemdatum is fout, uw licentie is uitgeschakeld."
                F_afs_dialog.TS_annuleren.Visible = False
                F_afs_dialog.TS_ok.Visible = True
                F_afs_dialog.ShowDialog()
                licentie = False
            End If
        End If
    End Sub

    Private Sub RBpanInstellingen_ButtonMoreClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBpanInstellingen.ButtonMoreClick
        MsgBox("RB pan button more")
    End Sub

    ''' <summary>
    ''' Opens vierwkntabel. This is reachable only when Button1 is visible, which Menu_Load prevents
    ''' while ontwikkeling is False.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        vierwkntabel.ShowDialog()
    End Sub

End Class
