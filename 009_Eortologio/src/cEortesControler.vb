''' <summary>
''' The calendar of name days, holidays, movable feasts and the user's notes, read from the XML file
''' DatabaseFile (see modPub.CreateEortologioFileByISOLang); each kind is a list looked up by date.
''' </summary>
Public Class cEortesControler
    Friend Const EIDOS_KINITI As String = "Kiniti"
    Friend Const EIDOS_SIMEIWSI As String = "Simeiwsi"

    Private mDatabaseFile As String
    Private mDoc As XDocument
    Private ReadOnly mOnomastiki As New cEortes(Me, "Onomastiki")
    Private ReadOnly mThriskeftiki As New cEortes(Me, "Thriskeftiki")
    Private ReadOnly mEthniki As New cEortes(Me, "Ethniki")
    Private ReadOnly mPagosmia As New cEortes(Me, "Pagosmia")
    Private ReadOnly mSimeiwsi As New cEortes(Me, EIDOS_SIMEIWSI)
    Private ReadOnly mKiniti As New cKinitesEortes(Me)

    ''' <summary>The calendar file; setting it reads the file.</summary>
    Public Property DatabaseFile() As String
        Get
            Return mDatabaseFile
        End Get
        Set(ByVal value As String)
            mDatabaseFile = value
            mDoc = XDocument.Load(value)
        End Set
    End Property

    ''' <summary>Name days.</summary>
    Public ReadOnly Property Onomastiki() As cEortes
        Get
            Return mOnomastiki
        End Get
    End Property
    ''' <summary>Religious holidays on fixed dates.</summary>
    Public ReadOnly Property Thriskeftiki() As cEortes
        Get
            Return mThriskeftiki
        End Get
    End Property
    ''' <summary>National holidays.</summary>
    Public ReadOnly Property Ethniki() As cEortes
        Get
            Return mEthniki
        End Get
    End Property
    ''' <summary>World days.</summary>
    Public ReadOnly Property Pagosmia() As cEortes
        Get
            Return mPagosmia
        End Get
    End Property
    ''' <summary>The user's notes, one per date.</summary>
    Public ReadOnly Property Simeiwsi() As cEortes
        Get
            Return mSimeiwsi
        End Get
    End Property
    ''' <summary>The feasts that move with Orthodox Easter.</summary>
    Public ReadOnly Property Kiniti() As cKinitesEortes
        Get
            Return mKiniti
        End Get
    End Property

    Friend Function Stoixeia(ByVal Eidos As String) As IEnumerable(Of XElement)
        Return mDoc.Root.Elements("Eorti").Where(Function(x) CStr(x.@Eidos) = Eidos)
    End Function

    ''' <summary>Keeps the user's note for the date in the file (an empty note removes it).</summary>
    Public Sub SetSimeiwsi(ByVal d As Date, ByVal Keimeno As String)
        Dim sDate As String = d.ToString("yyyy-MM-dd")
        Stoixeia(EIDOS_SIMEIWSI).Where(Function(x) CStr(x.@Imerominia) = sDate).Remove()
        If Keimeno.Trim <> "" Then
            mDoc.Root.Add(New XElement("Eorti", New XAttribute("Eidos", EIDOS_SIMEIWSI), New XAttribute("Imerominia", sDate), New XAttribute("Onoma", Keimeno.Trim)))
        End If
        mDoc.Save(mDatabaseFile)
    End Sub

    ''' <summary>Orthodox Easter (Gregorian date): Meeus' Julian algorithm plus 13 days (1900-2099).</summary>
    Public Shared Function Pascha(ByVal Etos As Integer) As Date
        Dim d As Integer = (19 * (Etos Mod 19) + 15) Mod 30
        Dim e As Integer = (2 * (Etos Mod 4) + 4 * (Etos Mod 7) - d + 34) Mod 7
        Dim m As Integer = d + e + 114
        Return New Date(Etos, m \ 31, (m Mod 31) + 1).AddDays(13)
    End Function
End Class

''' <summary>One kind of entries on fixed dates (or on full dates for notes).</summary>
Public Class cEortes
    Private ReadOnly mControler As cEortesControler
    Private ReadOnly mEidos As String
    Private mName As String = ""

    Friend Sub New(ByVal Controler As cEortesControler, ByVal Eidos As String)
        mControler = Controler
        mEidos = Eidos
    End Sub

    ''' <summary>The names found by the last LipsiStoixeiwn, comma separated ("" when none).</summary>
    Public ReadOnly Property Name() As String
        Get
            Return mName
        End Get
    End Property

    ''' <summary>
    ''' The entries of this kind for the date; a name day marked MetaToPascha that falls on or before
    ''' Easter is found that many days after Easter instead.
    ''' </summary>
    Public Function LipsiStoixeiwn(ByVal d As Date) As String()
        Dim onomata As New List(Of String)
        For Each e As XElement In mControler.Stoixeia(mEidos)
            Dim imera As Date
            If e.@Imerominia IsNot Nothing Then
                imera = Date.ParseExact(e.@Imerominia, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
            Else
                Dim mera As Integer = CInt(e.@Mera), minas As Integer = CInt(e.@Minas)
                If mera > Date.DaysInMonth(d.Year, minas) Then Continue For
                imera = New Date(d.Year, minas, mera)
                Dim pascha As Date = cEortesControler.Pascha(d.Year)
                If e.@MetaToPascha IsNot Nothing AndAlso imera <= pascha Then imera = pascha.AddDays(CInt(e.@MetaToPascha))
            End If
            If imera = d.Date Then onomata.Add(e.@Onoma)
        Next
        mName = String.Join(", ", onomata)
        Return onomata.ToArray
    End Function
End Class

''' <summary>The feasts that move with Orthodox Easter.</summary>
Public Class cKinitesEortes
    Private ReadOnly mControler As cEortesControler

    Friend Sub New(ByVal Controler As cEortesControler)
        mControler = Controler
    End Sub

    ''' <summary>The movable feasts that fall on the date.</summary>
    Public Function LipsiStoixeiwn(ByVal d As Date) As cEortiKiniti()
        Return mControler.Stoixeia(cEortesControler.EIDOS_KINITI) _
            .Select(Function(x) New cEortiKiniti(x.@Onoma, CInt(x.@ApoPascha))) _
            .Where(Function(k) k.Imerominia(d.Year) = d.Date).ToArray
    End Function
End Class

''' <summary>A feast that falls ApoPascha days from Orthodox Easter.</summary>
Public Class cEortiKiniti
    Public ReadOnly Name As String
    Public ReadOnly ApoPascha As Integer

    Public Sub New(ByVal Name As String, ByVal ApoPascha As Integer)
        Me.Name = Name
        Me.ApoPascha = ApoPascha
    End Sub

    Public Function Imerominia(ByVal Etos As Integer) As Date
        Return cEortesControler.Pascha(Etos).AddDays(ApoPascha)
    End Function
End Class
