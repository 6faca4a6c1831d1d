''' <summary>
''' The appointments: APPOINTMENTS_FIREBIRD is the scheduler's view (appointment, patient, provider
''' and label columns), ASTHENWNRANDEVOU the plain table.
''' </summary>
Partial Public Class dsAppointments
    Inherits cTypedDataSet

    Public Sub New()
        ' Both tables go into Tables in this order, and each is found again by the name its
        ' constructor gives it.
        MyBase.New("dsAppointments", New APPOINTMENTS_FIREBIRDDataTable, New ASTHENWNRANDEVOUDataTable)
    End Sub

    Public ReadOnly Property APPOINTMENTS_FIREBIRD As APPOINTMENTS_FIREBIRDDataTable
        Get
            ' Looked up by name on each call, so after Clone, Copy or Merge this returns the table
            ' the dataset holds at that moment.
            Return Table(Of APPOINTMENTS_FIREBIRDDataTable)("APPOINTMENTS_FIREBIRD")
        End Get
    End Property

    Public ReadOnly Property ASTHENWNRANDEVOU As ASTHENWNRANDEVOUDataTable
        Get
            Return Table(Of ASTHENWNRANDEVOUDataTable)("ASTHENWNRANDEVOU")
        End Get
    End Property

    ''' <summary>
    ''' LABELID, LABEL_NAME and LABEL_COLOR are filled by ctlAppointments' own query, not by the
    ''' adapter; the scheduler maps them as custom fields.
    ''' </summary>
    Public Class APPOINTMENTS_FIREBIRDDataTable
        Inherits cTypedTable(Of APPOINTMENTS_FIREBIRDRow)

        Public Sub New()
            ' There is no SetKeyID call, so this table has no primary key, ID is not filled
            ' automatically, and FindByID throws on it, because DataRowCollection.Find needs a
            ' key. KATASTASI is Integer and AUTODELETE and AUTOKATASTASI are Boolean here. The
            ' last three pairs are the label columns described above.
            MyBase.New("APPOINTMENTS_FIREBIRD",
                       "ONOMA", GetType(String), "EPONIMO", GetType(String), "PATRONIMO", GetType(String),
                       "PERTIL1", GetType(String), "TIL1", GetType(String), "TIL2", GetType(String), "TIL3", GetType(String), "TIL4", GetType(String),
                       "ID", GetType(Integer), "ENARKSI", GetType(Date), "LIKSI", GetType(Date), "SIMIOSEIS", GetType(String),
                       "IDASTHENI", GetType(Integer), "KATASTASI", GetType(Integer), "AUTODELETE", GetType(Boolean), "AUTOKATASTASI", GetType(Boolean),
                       "PROVIDERID", GetType(Integer), "CREATIONTIME", GetType(Date), "LASTMODIFICATIONTIME", GetType(Date),
                       "ID1", GetType(Integer), "PROVIDERTYPE", GetType(Integer), "NAME", GetType(String), "ABBREVIATION", GetType(String),
                       "CHMONDAY", GetType(Decimal), "CHTUESDAY", GetType(Decimal), "CHWEDNESDAY", GetType(Decimal), "CHTHURSDAY", GetType(Decimal),
                       "CHFRIDAY", GetType(Decimal), "CHSATURDAY", GetType(Decimal), "CHSUNDAY", GetType(Decimal), "NOTES", GetType(String),
                       "APPOINTMENTCOLOR", GetType(Integer), "CHDEFAULT", GetType(Decimal), "CHHIDE", GetType(Decimal),
                       "PERTIL2", GetType(String), "PERTIL3", GetType(String), "PERTIL4", GetType(String),
                       "ALLDAY", GetType(Boolean), "OPERATORYID", GetType(Integer), "RESOURCE_IDS", GetType(String), "AR_VIVLIOU_ASTHENWN", GetType(String),
                       "LABELID", GetType(Integer), "LABEL_NAME", GetType(String), "LABEL_COLOR", GetType(Integer))
        End Sub
    End Class

    Public Class APPOINTMENTS_FIREBIRDRow
        Inherits cTypedRow

        Friend Sub New(ByVal Builder As DataRowBuilder)
            MyBase.New(Builder)
        End Sub

        Public Property ID As Integer
            Get
                ' Throws StrongTypingException on a DBNull ID. The cast needs an Integer, which
                ' the column's type ensures.
                Return GetValue(Of Integer)("ID")
            End Get
            Set(ByVal value As Integer)
                Me("ID") = value
            End Set
        End Property
    End Class

    Public Class ASTHENWNRANDEVOUDataTable
        Inherits cTypedTable(Of ASTHENWNRANDEVOURow)

        Public Sub New()
            ' The same fields are typed differently here than in the scheduler's view: KATASTASI
            ' is Short, and AUTODELETE and AUTOKATASTASI are Decimal, not Boolean. Code that moves
            ' values between the two tables cannot assume one type. As in the view, there is no
            ' key, so FindByID throws.
            MyBase.New("ASTHENWNRANDEVOU",
                       "ID", GetType(Integer), "ENARKSI", GetType(Date), "LIKSI", GetType(Date), "SIMIOSEIS", GetType(String),
                       "IDASTHENI", GetType(Integer), "KATASTASI", GetType(Short), "AUTODELETE", GetType(Decimal), "AUTOKATASTASI", GetType(Decimal),
                       "PROVIDERID", GetType(Integer), "CREATIONTIME", GetType(Date), "LASTMODIFICATIONTIME", GetType(Date))
        End Sub
    End Class

    Public Class ASTHENWNRANDEVOURow
        Inherits cTypedRow

        Friend Sub New(ByVal Builder As DataRowBuilder)
            ' This row class has no typed properties. Its values are read and written through the
            ' DataRow indexer by column name.
            MyBase.New(Builder)
        End Sub
    End Class
End Class
