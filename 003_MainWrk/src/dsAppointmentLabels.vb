''' <summary>The appointment labels (name and colour) that mark appointments in the book.</summary>
Partial Public Class dsAppointmentLabels
    Inherits cTypedDataSet

    Public Sub New()
        ' Hands a new labels table to the base, which adds it to Tables; the property below finds
        ' it again by the name "APPOINTMENT_LABELS", so that name must match the one given in the
        ' table's constructor.
        MyBase.New("dsAppointmentLabels", New APPOINTMENT_LABELSDataTable)
    End Sub

    Public ReadOnly Property APPOINTMENT_LABELS As APPOINTMENT_LABELSDataTable
        Get
            Return Table(Of APPOINTMENT_LABELSDataTable)("APPOINTMENT_LABELS")
        End Get
    End Property

    Public Class APPOINTMENT_LABELSDataTable
        Inherits cTypedTable(Of APPOINTMENT_LABELSRow)

        Public Sub New()
            MyBase.New("APPOINTMENT_LABELS", "ID", GetType(Integer), "NAME", GetType(String), "COLOR", GetType(Integer))
            ' ID becomes the primary key, so FindByID works, and rows added before saving get IDs
            ' -1, -2 and so on.
            SetKeyID()
        End Sub
    End Class

    Public Class APPOINTMENT_LABELSRow
        Inherits cTypedRow

        Friend Sub New(ByVal Builder As DataRowBuilder)
            MyBase.New(Builder)
        End Sub

        Public Property ID As Integer
            Get
                ' GetValue throws StrongTypingException when ID is DBNull rather than returning 0.
                Return GetValue(Of Integer)("ID")
            End Get
            Set(ByVal value As Integer)
                Me("ID") = value
            End Set
        End Property

        Public Property NAME As String
            Get
                ' A DBNull NAME throws here; it is not read as "" the way GetText would read it.
                Return GetValue(Of String)("NAME")
            End Get
            Set(ByVal value As String)
                Me("NAME") = value
            End Set
        End Property

        ''' <summary>The label's colour as ARGB.</summary>
        Public Property COLOR As Integer
            Get
                ' Throws on a DBNull COLOR, so a label saved without a colour cannot be read
                ' through this property.
                Return GetValue(Of Integer)("COLOR")
            End Get
            Set(ByVal value As Integer)
                Me("COLOR") = value
            End Set
        End Property
    End Class
End Class
