''' <summary>
''' Holds company settings read from the Company table over the shared LabCon connection, and offers
''' lookups of related rows. SettFirmaInfo opens a recordset into the rs field and then reads the
''' columns through the global Firm instance. It writes into Firm's properties, so it behaves as
''' intended when called on Firm itself. GetLogoFromDatabase looks up Firm.ID, so SettFirmaInfo must
''' have run first. Every method reports errors in a message box, clears them and carries on instead
''' of raising them to the caller.
''' </summary>
Friend Class cls_Firma
	''' <summary>
	''' Company recordset opened by SettFirmaInfo with a dynamic, optimistic cursor. It is left open
	''' after loading and replaced on every call.
	''' </summary>
	Public rs As New ADODB.Recordset
	
	''' <summary>
	''' Returns the RID column of the Kontakt row whose ID matches, or 0 when no row matches. ID is
	''' inserted into the SQL text as a number.
	''' </summary>
	Public Function FinnRIDFromID(ByRef ID As Integer) As Integer
		Dim c As New ADODB.Recordset
		
		' A forward-only, read-only cursor is enough, because the code reads at most one row once.
		c.Open("Select * From Kontakt Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
		
		If Not c.EOF Then
			FinnRIDFromID = c.Fields("RID").Value
		Else
			FinnRIDFromID = 0
		End If
		
		c.Close()
		c = Nothing
		
	End Function
	
	''' <summary>
	''' Loads the first row the query returns, with no filter or ordering. If the table is empty,
	''' reading a field at EOF raises an ADO error, which lands in Feil.
	''' </summary>
	Public Sub SettFirmaInfo()
		On Error GoTo Feil
		
		rs = New ADODB.Recordset
		rs.Open("Select * From Company", LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
		
		' Reads from Firm.rs, which is the recordset just opened only when this instance is Firm.
		Firm.ID = Firm.rs.Fields("ID").Value
		Firm.Navn = CStr(IIf(IsDBNull(Firm.rs.Fields("Navn").Value), "", Firm.rs.Fields("Navn").Value))
		Firm.Adr1 = CStr(IIf(IsDBNull(Firm.rs.Fields("Adr1").Value), "", Firm.rs.Fields("Adr1").Value))
		Firm.Adr2 = CStr(IIf(IsDBNull(Firm.rs.Fields("Adr2").Value), "", Firm.rs.Fields("Adr2").Value))
		Firm.Post = CStr(IIf(IsDBNull(Firm.rs.Fields("Post").Value), "", Firm.rs.Fields("Post").Value))
		' Sted is not stored in Company; it is derived from the postal code through FinnPostSted.
		Firm.Sted = FinnPostSted(Firm.Post)
		' Null columns fall back to defaults. FaktDager and PurreDager become 10, InkassoDager 14
		' and BankDager 5. AntFakt and AntNota become 1, and MvaSats and FaktGebyr 0.
		If IsDBNull(Firm.rs.Fields("FaktDager").Value) Then
			Firm.FaktDager = 10
		Else
			Firm.FaktDager = Firm.rs.Fields("FaktDager").Value
		End If
		If IsDBNull(Firm.rs.Fields("PurreDager").Value) Then
			Firm.PurreDager = 10
		Else
			Firm.PurreDager = Firm.rs.Fields("PurreDager").Value
		End If
		If IsDBNull(Firm.rs.Fields("InkassoDager").Value) Then
			Firm.InkassoDager = 14
		Else
			Firm.InkassoDager = Firm.rs.Fields("InkassoDager").Value
		End If
		If IsDBNull(Firm.rs.Fields("BankDager").Value) Then
			Firm.BankDager = 5
		Else
			Firm.BankDager = Firm.rs.Fields("BankDager").Value
		End If
		If IsDBNull(Firm.rs.Fields("AntFaktura").Value) Then
			Firm.AntFakt = 1
		Else
			Firm.AntFakt = Firm.rs.Fields("AntFaktura").Value
		End If
		If IsDBNull(Firm.rs.Fields("AntNota").Value) Then
			Firm.AntNota = 1
		Else
			Firm.AntNota = Firm.rs.Fields("AntNota").Value
		End If
		If IsDBNull(Firm.rs.Fields("MvaSats").Value) Then
			Firm.MvaSats = 0
		Else
			Firm.MvaSats = Firm.rs.Fields("MvaSats").Value
		End If
		If IsDBNull(Firm.rs.Fields("Niom").Value) Then
			Firm.NDC = False
		Else
			' NDC is True only when Niom equals "1840". Null or any other value gives False.
			If Firm.rs.Fields("Niom").Value = "1840" Then
				Firm.NDC = True
			Else
				Firm.NDC = False
			End If
		End If
		' Unlike the other columns, there is no explicit null check here. UseOcr is True for any
		' nonzero BNum result.
		Firm.UseOcr = (BNum(Firm.rs.Fields("UseOcr").Value) <> 0)
		If IsDBNull(Firm.rs.Fields("FaktGebyr").Value) Then
			Firm.FaktGebyr = 0
		Else
			Firm.FaktGebyr = Firm.rs.Fields("FaktGebyr").Value
		End If
		
		Exit Sub
' Properties assigned before the failing column keep their new values, and later ones keep their
' previous values.
Feil: 
		MessageBox.Show(Err.Number & " " & Err.Description, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
		Err.Clear()
	End Sub
	
	''' <summary>
	''' Writes the Logo blob of company Firm.ID into a new temporary file and returns that file's
	''' path. Returns "" when the row is missing or the logo is empty. Each successful call leaves a
	''' new file behind in the temp folder.
	''' </summary>
	Public Function GetLogoFromDatabase() As String
		Dim FileName As String
		Dim i As Integer
		Dim c As New ADODB.Recordset
		Dim s As New ADODB.Stream
		
		On Error GoTo PROC_ERR
		
		c.Open("Select * From Company Where ID=" & Firm.ID, LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
		If Not c.EOF Then
			FileName = Files.FileGetTempName
			' ActualSize is the stored length in bytes. Zero means there is no logo, so no file is
			' written.
			i = c.Fields("Logo").ActualSize
			If i > 0 Then
				With s
					' The binary type is set before Open so that Write accepts the field's byte
					' array.
					.Type = ADODB.StreamTypeEnum.adTypeBinary
					.Open()
                           .Write(c.Fields("Logo").Value)
					' GetTempFileName has already created the empty file. Without the overwrite
					' option, SaveToFile would fail because the file exists.
					.SaveToFile(FileName, ADODB.SaveOptionsEnum.adSaveCreateOverWrite)
					GetLogoFromDatabase = FileName
				End With
			Else
				GetLogoFromDatabase = ""
			End If
		Else
			GetLogoFromDatabase = ""
		End If
		
		' The stream is opened only when a logo exists, hence the state check.
		If s.State = ADODB.ObjectStateEnum.adStateOpen Then s.Close()
		c.Close()
		Exit Function
		
' Closes whatever is still open. The result is whatever was assigned before the error, otherwise
' Nothing.
PROC_ERR: 
		MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()
		If s.State = ADODB.ObjectStateEnum.adStateOpen Then s.Close()
		If c.State = ADODB.ObjectStateEnum.adStateOpen Then c.Close()
	End Function
	
	''' <summary>
	''' Returns the FakturaTekst of the Company row with the given ID, or "" when the value is null
	''' or the row is missing. The caller chooses the ID; it is not taken from Firm.
	''' </summary>
	Public Function FakturaTekst(ByRef ID As Integer) As String
		Dim rs As New ADODB.Recordset
		
		On Error GoTo PROC_ERR
		
		rs.Open("Select ID, FakturaTekst From Company Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
		If Not rs.EOF Then
			If IsDBNull(rs.Fields("FakturaTekst").Value) Then
				FakturaTekst = ""
			Else
				FakturaTekst = BStr(rs.Fields("FakturaTekst").Value)
			End If
		Else
			FakturaTekst = ""
		End If
		
		rs.Close()
		Exit Function
		
PROC_ERR: 
		MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()
		If rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
	End Function
	
	''' <summary>
	''' Same pattern as FakturaTekst, reading the Deklarasjon column instead.
	''' </summary>
	Public Function Deklarasjon(ByRef ID As Integer) As String
		Dim rs As New ADODB.Recordset
		
		On Error GoTo PROC_ERR
		
		rs.Open("Select ID, Deklarasjon From Company Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
		If Not rs.EOF Then
			If IsDBNull(rs.Fields("Deklarasjon").Value) Then
				Deklarasjon = ""
			Else
				Deklarasjon = BStr(rs.Fields("Deklarasjon").Value)
			End If
		Else
			Deklarasjon = ""
		End If
		
		rs.Close()
		Exit Function
		
PROC_ERR: 
		MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()
		If rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
	End Function
	
	''' <summary>
	''' The backing fields are typed Object, so each get converts the stored value to the property
	''' type. An Integer property that was never set reads as 0.
	''' </summary>
	Private _Post As Object
	
	Public Property Post() As String
        Get
            Post = _Post
        End Get
        Set(ByVal Value As String)
            _Post = Value
        End Set
	End Property
	
	Private _Sted As Object
	
	Public Property Sted() As String
        Get
            Sted = _Sted
        End Get
        Set(ByVal Value As String)
            _Sted = Value
        End Set
	End Property
	
	Private _Adr1 As Object
	
	Public Property Adr1() As String
        Get
            Adr1 = _Adr1
        End Get
        Set(ByVal Value As String)
            _Adr1 = Value
        End Set
	End Property
	
	Private _Adr2 As Object
	
	Public Property Adr2() As String
        Get
            Adr2 = _Adr2
        End Get
        Set(ByVal Value As String)
            _Adr2 = Value
        End Set
	End Property
	
	Private _Navn As Object
	
	Public Property Navn() As String
        Get
            Navn = _Navn
        End Get
        Set(ByVal Value As String)
            _Navn = Value
        End Set
	End Property
	
	Private _ID As Object
	
	Public Property ID() As Integer
        Get
            ID = _ID
        End Get
        Set(ByVal Value As Integer)
            _ID = Value
        End Set
	End Property
	
	Private _FaktDager As Object
	
	Public Property FaktDager() As Integer
        Get
            FaktDager = _FaktDager
        End Get
        Set(ByVal Value As Integer)
            _FaktDager = Value
        End Set
	End Property
	
	''' <summary>
	''' Typed Double, so the fee keeps any fraction from the column.
	''' </summary>
	Private _FaktGebyr As Double
	
	Public Property FaktGebyr() As Double
        Get
            FaktGebyr = _FaktGebyr
        End Get
        Set(ByVal Value As Double)
            _FaktGebyr = Value
        End Set
	End Property
	
	Private _PurreDager As Object
	
	Public Property PurreDager() As Integer
        Get
            PurreDager = _PurreDager
        End Get
        Set(ByVal Value As Integer)
            _PurreDager = Value
        End Set
	End Property
	
	Private _InkassoDager As Object
	
	Public Property InkassoDager() As Integer
        Get
            InkassoDager = _InkassoDager
        End Get
        Set(ByVal Value As Integer)
            _InkassoDager = Value
        End Set
	End Property
	
	Private _BankDager As Object
	
	Public Property BankDager() As Integer
        Get
            BankDager = _BankDager
        End Get
        Set(ByVal Value As Integer)
            _BankDager = Value
        End Set
	End Property
	
	''' <summary>
	''' Nothing in this class assigns RID.
	''' </summary>
	Private _RID As Object
	
	Public Property RID() As Integer
        Get
            RID = _RID
        End Get
        Set(ByVal Value As Integer)
            _RID = Value
        End Set
	End Property
	
	Private _AntNota As Object
	
	Public Property AntNota() As Integer
        Get
            AntNota = _AntNota
        End Get
        Set(ByVal Value As Integer)
            _AntNota = Value
        End Set
	End Property
	
	Private _AntFakt As Object
	
	Public Property AntFakt() As Integer
        Get
            AntFakt = _AntFakt
        End Get
        Set(ByVal Value As Integer)
            _AntFakt = Value
        End Set
	End Property
	
	''' <summary>
	''' Typed Integer, so a fractional column value is rounded on assignment. For example, 12.5
	''' becomes 12 because VB rounds halves to even.
	''' </summary>
	Private _MvaSats As Object
	
	Public Property MvaSats() As Integer
        Get
            MvaSats = _MvaSats
        End Get
        Set(ByVal Value As Integer)
            _MvaSats = Value
        End Set
	End Property
	
	Private _UseOcr As Boolean
	
	Public Property UseOcr() As Boolean
        Get
            UseOcr = _UseOcr
        End Get
        Set(ByVal Value As Boolean)
            _UseOcr = Value
        End Set
	End Property
	
	Private _NDC As Boolean
	
	''' <summary>
	''' Set from the Niom column by SettFirmaInfo.
	''' </summary>
	Public Property NDC() As Boolean
        Get
            NDC = _NDC
        End Get
        Set(ByVal Value As Boolean)
            _NDC = Value
        End Set
	End Property
End Class
