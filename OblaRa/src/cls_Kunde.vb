''' <summary>
''' Looks up customer data by key in the Kontakt, TSkjema and Faktura tables over LabCon. Most
''' functions open a local recordset, read the first matching row and return 0 or an empty string
''' when there is none. ID and MainID are plain stored values. Velg and PrisGruppe instead reuse the
''' public rs field, closing it first if it is open. Velg leaves rs open on the chosen Kontakt row
''' and sets ID, and a later PrisGruppe call replaces that recordset with one it closes before
''' returning. KredittDager falls back to Firm.FaktDager whenever the customer has no usable value.
''' </summary>
Class cls_Kunde
    Private mvarID As Integer

    Private mvarMainID As Integer

    Public rs As New ADODB.Recordset
    Public Property ID() As Integer
        Get
            ID = mvarID
        End Get
        Set(ByVal Value As Integer)
            mvarID = Value
        End Set
    End Property
    Public Property MainID() As Integer
        Get
            MainID = mvarMainID
        End Get
        Set(ByVal Value As Integer)
            mvarMainID = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns Firma when it has a non-zero length, otherwise "Enavn, FNavn", so an empty Firma
    ''' with Enavn "A" and FNavn "B" gives "A, B". An unknown ID returns "".
    ''' </summary>
    Public Function KundeNavnAvID(ByRef ID As Integer) As String
        Dim R As New ADODB.Recordset
        With R
            .Open("Select * From Kontakt Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
            If Not .EOF Then
                If Len(.Fields("Firma").Value) Then
                    KundeNavnAvID = BStr(.Fields("Firma").Value)
                Else
                    KundeNavnAvID = BStr(.Fields("Enavn").Value) & ", " & BStr(.Fields("FNavn").Value)
                End If
            Else
                KundeNavnAvID = ""
            End If
            .Close()
        End With
    End Function
    ''' <summary>
    ''' The numeric KundeNr is returned as a String, so a missing row yields "0" rather than an
    ''' empty string.
    ''' </summary>
    Public Function KundeNrAvID(ByRef ID As Integer) As String
        Dim R As New ADODB.Recordset
        Dim Nr As Integer
        With R
            .Open("Select * From Kontakt Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
            If Not .EOF Then
                KundeNrAvID = BNum(.Fields("KundeNr").Value)
            Else
                KundeNrAvID = 0
            End If
            .Close()
        End With
        R = Nothing
    End Function
    ''' <summary>
    ''' This is a two-step lookup: it reads KID from the TSkjema row, then KundeNr from the Kontakt
    ''' row with that ID. It returns 0 if either row is missing.
    ''' </summary>
    Public Function KundeNrAvTSkjemaID(ByVal ID As Integer) As Integer
        Dim R As New ADODB.Recordset
        Dim KID As Integer
        With R
            .Open("Select ID, KID From TSkjema Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not .EOF Then
                KID = (BNum(.Fields("KID").Value))
                ' With evaluates R once on entry, so the outer .Close() still closes the TSkjema
                ' recordset even though R now points to the new Kontakt recordset.
                R = New ADODB.Recordset
                With R
                    .Open("Select * From Kontakt Where ID=" & KID, LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
                    If Not .EOF Then
                        KundeNrAvTSkjemaID = BNum(.Fields("KundeNr").Value)
                    Else
                        KundeNrAvTSkjemaID = 0
                    End If
                    .Close()
                End With
            Else
                KundeNrAvTSkjemaID = 0
            End If
            .Close()
        End With
    End Function
    ''' <summary>
    ''' Returns the KID stored on the Faktura row, or 0 when no invoice has this ID.
    ''' </summary>
    Public Function KundeIDAvFaktID(ByVal ID As Long) As Long
        Dim R As New ADODB.Recordset
        Dim KID As Long
        KID = 0
        With R
            .Open("Select ID, KID From Faktura Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
            If Not .EOF Then
                KID = BNum(.Fields("KID").Value)
            Else
                KID = 0
            End If
            .Close()
        End With
        KundeIDAvFaktID = KID
    End Function
    ''' <summary>
    ''' Returns the RID column of the Kontakt row with this ID.
    ''' </summary>
    Public Function KundeRIDAvID(Byref ID As Integer) As Integer
        Dim R As New ADODB.Recordset
        Dim Nr As Integer
        With R
            .Open("Select * From Kontakt Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
            If Not .EOF Then
                KundeRIDAvID = BNum(.Fields("RID").Value)
            Else
                KundeRIDAvID = 0
            End If
            .Close()
        End With
        R = Nothing
    End Function
    ''' <summary>
    ''' This is the reverse of KundeRIDAvID: it finds the Kontakt row whose RID equals the argument
    ''' and returns that row's ID. If several rows share a RID, the first one the provider returns
    ''' wins.
    ''' </summary>
    Public Function KundeKIDAvRID(ByRef ID As Integer) As Integer
        Dim R As New ADODB.Recordset
        Dim Nr As Integer
        With R
            .Open("Select * From Kontakt Where RID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
            If Not .EOF Then
                KundeKIDAvRID = BNum(.Fields("ID").Value)
            Else
                KundeKIDAvRID = 0
            End If
            .Close()
        End With
        R = Nothing
    End Function
    ''' <summary>
    ''' Reopens the shared rs on the Kontakt row for KID and copies its ID into the ID property.
    ''' Errors are cleared silently, so ID keeps its previous value.
    ''' </summary>
    Public Sub Velg(ByRef KID As Integer)
        On Error GoTo NoGoTo
        If Not rs.State = ADODB.ObjectStateEnum.adStateClosed Then rs.Close()
        rs.Open("Select * From Kontakt Where ID=" & KID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not rs.EOF Then
            ID = rs.Fields("ID").Value

            If Len(rs.Fields("Firma").Value) = 0 Then
            End If
            If IsDBNull(rs.Fields("Merknad").Value) Or Len(rs.Fields("Merknad").Value) = 0 Then
            End If
            Dim i As Integer
            For i = 0 To Application.OpenForms.Count - 1
            Next
        End If
        Exit Sub
NoGoTo:
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Like the first step of KundeNrAvTSkjemaID, this returns only the KID from TSkjema, with 0
    ''' when the row is missing.
    ''' </summary>
    Public Function KundeIDAvTSkjemaID(ByVal ID As Long) As Long
        Dim R As New ADODB.Recordset
        Dim KID As Long
        With R
            .Open("Select ID, KID From TSkjema Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not .EOF Then
                KID = BNum(.Fields("KID").Value)
            Else
                KID = 0
            End If
            .Close()
        End With
        KundeIDAvTSkjemaID = KID
    End Function

    ''' <summary>
    ''' Looks up by KundeNr instead of ID and returns the first match's ID, or 0.
    ''' </summary>
    Public Function KundeIDAvNr(ByRef Nr As Integer) As Long
        Dim R As New ADODB.Recordset
        With R
            .Open("Select * From Kontakt Where KundeNr=" & Nr, LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
            If Not .EOF Then
                KundeIDAvNr = BNum(.Fields("ID").Value)
            Else
                KundeIDAvNr = 0
            End If
            .Close()
        End With
    End Function

    ''' <summary>
    ''' Replaces the shared rs with a fresh recordset, so any row selected earlier by Velg is lost.
    ''' The value is read without BNum.
    ''' </summary>
    Public Function PrisGruppe(ByVal KundeID As Long) As Integer
        If Not rs.State = ADODB.ObjectStateEnum.adStateClosed Then rs.Close()
        rs = New ADODB.Recordset
        With rs
            .Open("Select ID, PrisGruppe From Kontakt Where ID=" & KundeID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not .EOF Then
                PrisGruppe = .Fields("PrisGruppe").Value
            Else
                PrisGruppe = 0
            End If
            .Close()
        End With
    End Function
    ''' <summary>
    ''' Uses the customer's own KredDager only when it is a positive number. A NULL, zero or
    ''' negative value, or an unknown customer, gives Firm.FaktDager instead. For example, 30 gives
    ''' 30 and -5 gives FaktDager.
    ''' </summary>
    Public Function KredittDager(ByVal KundeId As Long) As Integer
        Dim R As New ADODB.Recordset
        Dim antDager As Integer
        antDager = 0
        With R
            .Open("Select * From Kontakt Where ID=" & KundeId, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not .EOF Then
                If IsDBNull(.Fields("KredDager").Value) Then
                    antDager = Firm.FaktDager
                ElseIf BNum(.Fields("KredDager").Value) = 0 Then
                    antDager = Firm.FaktDager
                ElseIf BNum(.Fields("KredDager").Value) < 0 Then
                    antDager = Firm.FaktDager
                Else
                    antDager = BNum(.Fields("KredDager").Value)
                End If
            Else
                antDager = Firm.FaktDager
            End If
            .Close()
        End With
        ' This clamp only applies when Firm.FaktDager itself is negative, for example -1 becomes
        ' 0.
        If antDager < 0 Then antDager = 0
        KredittDager = antDager
    End Function
End Class
