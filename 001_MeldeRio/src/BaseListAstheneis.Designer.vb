''' <summary>
''' The patient list (ctlListAstheneis): the ASTHENEIS columns the list shows, with the insurance
''' fund's and the treating doctor's names.
''' </summary>
Partial Public Class BaseListAstheneis
    Inherits MainWrk.cTypedDataSet

    Public Sub New()
        MyBase.New("BaseListAstheneis", New ASTHENEIS_LISTDataTable)
    End Sub

    Public ReadOnly Property ASTHENEIS_LIST As ASTHENEIS_LISTDataTable
        Get
            Return Table(Of ASTHENEIS_LISTDataTable)("ASTHENEIS_LIST")
        End Get
    End Property

    Public Class ASTHENEIS_LISTDataTable
        Inherits MainWrk.cTypedTable(Of ASTHENEIS_LISTRow)

        Public Sub New()
            MyBase.New("ASTHENEIS_LIST",
                       "ID", GetType(Integer), "ONOMA", GetType(String), "EPONIMO", GetType(String), "PATRONIMO", GetType(String),
                       "DIEFTINSI", GetType(String), "NOMOSPERIOXI", GetType(String), "POLI", GetType(String), "TK", GetType(String),
                       "FYLO", GetType(Short), "EPAGELMA", GetType(String), "TAFTOTITA", GetType(String), "GENISI", GetType(Date),
                       "PERTIL1", GetType(String), "PERTIL2", GetType(String), "PERTIL3", GetType(String), "PERTIL4", GetType(String),
                       "TIL1", GetType(String), "TIL2", GetType(String), "TIL3", GetType(String), "TIL4", GetType(String),
                       "EMAIL", GetType(String), "ISTOSELIDA", GetType(String), "SISTISAS", GetType(String),
                       "IMEROMINIAKATAXORISIS", GetType(Date), "SIMIOSEIS", GetType(String), "REMIND", GetType(Boolean),
                       "REMINDDAYS", GetType(Integer), "AFM", GetType(String), "ASFAL_DESCRIPTION", GetType(String),
                       "MITRONIMO", GetType(String), "PROVIDERID", GetType(Integer), "PROVIDER_NAME", GetType(String),
                       "AMKA", GetType(String), "PAYMENT_REMIND", GetType(Boolean))
        End Sub

        Public ReadOnly Property PROVIDERIDColumn As DataColumn
            Get
                Return Columns("PROVIDERID")
            End Get
        End Property

        Public ReadOnly Property PAYMENT_REMINDColumn As DataColumn
            Get
                Return Columns("PAYMENT_REMIND")
            End Get
        End Property
    End Class

    ''' <summary>A patient of the list; the phone labels and numbers read empty when not filled in.</summary>
    Public Class ASTHENEIS_LISTRow
        Inherits MainWrk.cTypedRow

        Friend Sub New(ByVal Builder As DataRowBuilder)
            MyBase.New(Builder)
        End Sub

        Public ReadOnly Property PERTIL1 As String
            Get
                Return GetText("PERTIL1")
            End Get
        End Property

        Public ReadOnly Property PERTIL2 As String
            Get
                Return GetText("PERTIL2")
            End Get
        End Property

        Public ReadOnly Property PERTIL3 As String
            Get
                Return GetText("PERTIL3")
            End Get
        End Property

        Public ReadOnly Property PERTIL4 As String
            Get
                Return GetText("PERTIL4")
            End Get
        End Property

        Public ReadOnly Property TIL1 As String
            Get
                Return GetText("TIL1")
            End Get
        End Property

        Public ReadOnly Property TIL2 As String
            Get
                Return GetText("TIL2")
            End Get
        End Property

        Public ReadOnly Property TIL3 As String
            Get
                Return GetText("TIL3")
            End Get
        End Property

        Public ReadOnly Property TIL4 As String
            Get
                Return GetText("TIL4")
            End Get
        End Property
    End Class
End Class
