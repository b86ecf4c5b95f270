Imports System.Reflection
Imports OblaRa

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helper: a new catalog Lab built from the program's schema (Database/Lab.sql) in a folder of
''' its own, connected as frmOLEDBLogin and frm_Main connect (ConStr, LabCon).
''' </summary>
Module TestDb
    Private ReadOnly Hovedvinduer As New List(Of Form)

    ''' <summary>A new frm_Main, disposed (its timer stopped) when the next test makes its database.</summary>
    Function Hovedvindu() As frm_Main
        Hovedvindu = New frm_Main
        Hovedvinduer.Add(Hovedvindu)
    End Function

    Private Vakt As Timer
    Private ReadOnly Åpnet As New Dictionary(Of Form, Date)

    ''' <summary>
    ''' A dialog no test answers would hang the run: one left open for ten seconds is cancelled, so the
    ''' test fails instead.
    ''' </summary>
    Private Sub StartVakt()
        If Vakt IsNot Nothing Then Vakt.Dispose()
        Åpnet.Clear()
        Vakt = New Timer With {.Interval = 1000}
        AddHandler Vakt.Tick, Sub()
                                  For Each F As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                      If Not Åpnet.ContainsKey(F) Then Åpnet(F) = Now
                                      If Now - Åpnet(F) > TimeSpan.FromSeconds(10) Then F.DialogResult = DialogResult.Cancel
                                  Next
                              End Sub
        Vakt.Start()
    End Sub

    Function NyDatabase() As String
        ' Windows earlier tests left would go on reacting to the program's global flags and timers.
        For Each F As Form In Hovedvinduer.Concat(Application.OpenForms.Cast(Of Form)()).ToList()
            If Not F.IsDisposed Then F.Dispose()
        Next
        Hovedvinduer.Clear()
        ' A new start leaves the program's refresh flags down; one an earlier test raised would make
        ' a form that was never loaded (an MDI child of a hidden main window) refresh.
        bUpdateNotaoversikt = False : bUpdateTannlegeGridMain = False : bUpdateTannlegeGridTann = False : bUpdateTimebok = False
        bUpdateInnbetaling = False : bUpdateKontoutskrift = False : bUpdateSaldo = False
        StartVakt()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("nb-NO")
        Dim Mappe As String = IO.Path.Combine(IO.Path.GetTempPath(), "oblara-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Mappe)
        Dim Ut As String = AppDomain.CurrentDomain.BaseDirectory
        Dim P As Process = Process.Start(New ProcessStartInfo("sh", "-c ""sqlite3 '" & Mappe & "/Lab.mdb' < '" & IO.Path.Combine(Ut, "Database", "Lab.sql") & "'""") With {.UseShellExecute = False})
        P.WaitForExit()
        ' The program finds Options.mdb at App_Path() & "Options.mdb"; the test domain's base has no final slash.
        If Not IO.File.Exists(App_Path() & "Options.mdb") Then IO.File.Copy(IO.Path.Combine(Ut, "Options.mdb"), App_Path() & "Options.mdb")
        ConStr = "Provider=SQLOLEDB;Data Source=" & Mappe & ";Persist Security Info=True;Password=;User ID=Lab;Initial Catalog=Lab"
        wc = "%"
        LabCon = New ADODB.Connection
        LabCon.ConnectionString = ConStr
        LabCon.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        LabCon.Open()
        Return Mappe
    End Function

    ''' <summary>The database as the start leaves it: upgraded, the seeded worker logged in.</summary>
    Function StartetDatabase() As String
        StartetDatabase = NyDatabase()
        StartBase(ConStr)
        Firm.rs = New ADODB.Recordset
        Firm.rs.Open("Select * From Company", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Firm.SettFirmaInfo()
        Wkr.rs = New ADODB.Recordset
        Wkr.rs.Open("Select * From Worker", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Jr.rs = New ADODB.Recordset
        Jr.rs.Open("Select * From Journal", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Sjekk_OrdreStatus()
        Wkr.SettBruker(111111)
    End Function

    ''' <summary>
    ''' The text of the first PDF that the default printer, the cups-pdf queue, writes after Fra and that
    ''' holds all Tekster; "" if none comes within 30 seconds. cups-pdf writes into the PDF folder of the
    ''' printing user's home as /etc/passwd gives it; ghostscript, which cups-pdf brings, reads the text.
    ''' </summary>
    Function Utskrift(ByVal Fra As Date, ByVal ParamArray Tekster() As String) As String
        Dim Hjem As String = IO.File.ReadAllLines("/etc/passwd").Select(Function(L) L.Split(":"c)).First(Function(L) L(0) = Environment.UserName)(5)
        Dim Mappe As String = IO.Path.Combine(Hjem, "PDF")
        For i As Integer = 1 To 60
            Threading.Thread.Sleep(500)
            If Not IO.Directory.Exists(Mappe) Then Continue For
            For Each Fil In IO.Directory.GetFiles(Mappe, "*.pdf").Where(Function(f) IO.File.GetLastWriteTime(f) >= Fra.AddSeconds(-1))
                Dim P As Process = Process.Start(New ProcessStartInfo("gs", "-q -dNOPAUSE -dBATCH -dSAFER -sDEVICE=txtwrite -sOutputFile=- """ & Fil & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim Tekst As String = P.StandardOutput.ReadToEnd()
                P.WaitForExit()
                If Tekst <> "" AndAlso Tekster.All(Function(t) Tekst.Contains(t)) Then Return Tekst
            Next
        Next
        Return ""
    End Function

    Function Verdi(ByVal SQL As String) As Object
        Dim rs As New ADODB.Recordset
        rs.Open(SQL, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF Then Return Nothing
        Return rs.Fields(0).Value
    End Function

    ''' <summary>Adds a row as the program does (AddNew, Fields, Update) and gives its new ID.</summary>
    Function Ny(ByVal Tabell As String, ByVal ParamArray NavnOgVerdi() As Object) As Integer
        Dim rs As New ADODB.Recordset
        rs.Open("Select * From " & Tabell & " Where 1=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        rs.AddNew()
        For i As Integer = 0 To UBound(NavnOgVerdi) Step 2
            rs.Fields(NavnOgVerdi(i)).Value = NavnOgVerdi(i + 1)
        Next
        rs.Update()
        Return rs.Fields("ID").Value
    End Function

    ''' <summary>
    ''' Answers the next modal dialog the program shows (a message box, or a form shown with
    ''' ShowDialog after Forbered runs on it) with Svar, as a user would.
    ''' </summary>
    Sub SvarNesteDialog(ByVal Svar As DialogResult, Optional ByVal Forbered As Action(Of Form) = Nothing)
        Dim T As New Timer With {.Interval = 200}
        AddHandler T.Tick, Sub()
                               For Each F As Form In Application.OpenForms
                                   If F.Modal Then
                                       T.Stop()
                                       If Forbered IsNot Nothing Then Forbered(F)
                                       F.DialogResult = Svar
                                       Exit For
                                   End If
                               Next
                           End Sub
        T.Start()
    End Sub

    ''' <summary>Calls a private member of the program the way its event handlers do.</summary>
    Function Kall(ByVal Obj As Object, ByVal Navn As String, ByVal ParamArray Args() As Object) As Object
        Return Obj.GetType().GetMethod(Navn, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.Static).Invoke(Obj, Args)
    End Function
End Module
