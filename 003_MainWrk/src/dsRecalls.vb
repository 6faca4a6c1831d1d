''' <summary>
''' The recall list: one row per patient due for a check-up (REMIND_TYPE 0) or a payment reminder
''' (1), and the open recalls (2, OBJECT_ID is the recall's ID). ID is the patient's.
''' </summary>
Partial Public Class dsRecalls
    Inherits cTypedDataSet

    Public Sub New()
        MyBase.New("dsRecalls", New RECALLSDataTable)
    End Sub

    Public ReadOnly Property RECALLS As RECALLSDataTable
        Get
            ' The name must match the one RECALLSDataTable passes to its base.
            Return Table(Of RECALLSDataTable)("RECALLS")
        End Get
    End Property

    Public Class RECALLSDataTable
        Inherits cTypedTable(Of RECALLSRow)

        Public Sub New()
            ' REMIND_TYPE decides what OBJECT_ID means for each row, so code that reads OBJECT_ID
            ' should check REMIND_TYPE first. The address and phone columns are kept as text, and
            ' GENISI is a Date.
            MyBase.New("RECALLS",
                       "ID", GetType(Integer), "OBJECT_ID", GetType(Integer), "EPONIMO", GetType(String), "ONOMA", GetType(String),
                       "DIEFTINSI", GetType(String), "NOMOSPERIOXI", GetType(String), "POLI", GetType(String), "TK", GetType(String),
                       "PERTIL1", GetType(String), "PERTIL2", GetType(String), "PERTIL3", GetType(String), "PERTIL4", GetType(String),
                       "TIL1", GetType(String), "TIL2", GetType(String), "TIL3", GetType(String), "TIL4", GetType(String),
                       "GENISI", GetType(Date), "EMAIL", GetType(String), "REMIND_TYPE", GetType(Integer), "REMIND", GetType(Boolean),
                       "REMINDDAYS", GetType(Integer), "TRANSACTIONDATE", GetType(Date), "REMINDDAYS_PLUS_TRANSACTIONDATE", GetType(Date),
                       "MAX_RECALL_DATE", GetType(Date), "NOTES", GetType(String))
        End Sub
    End Class

    Public Class RECALLSRow
        Inherits cTypedRow

        Friend Sub New(ByVal Builder As DataRowBuilder)
            MyBase.New(Builder)
        End Sub

        ''' <summary>
        ''' Only OBJECT_ID and REMINDDAYS_PLUS_TRANSACTIONDATE have typed properties; the other
        ''' columns, ID included, are reached by name through the indexer.
        ''' </summary>
        Public Property OBJECT_ID As Integer
            Get
                Return GetValue(Of Integer)("OBJECT_ID")
            End Get
            Set(ByVal value As Integer)
                Me("OBJECT_ID") = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing here computes this column from REMINDDAYS and TRANSACTIONDATE; it holds whatever
        ''' the filling query put there, so code that changes either of them must set this column
        ''' too.
        ''' </summary>
        Public Property REMINDDAYS_PLUS_TRANSACTIONDATE As Date
            Get
                Return GetValue(Of Date)("REMINDDAYS_PLUS_TRANSACTIONDATE")
            End Get
            Set(ByVal value As Date)
                Me("REMINDDAYS_PLUS_TRANSACTIONDATE") = value
            End Set
        End Property
    End Class
End Class
