Imports System.ComponentModel

''' <summary>
''' The lines grid of an invoice (inside ctlInvoice): one row a line, whose description, quantity,
''' price, discount and VAT are edited in the grid while the grid is editable; the net value and
''' the total of each line follow from them (InvoiceLine.NetTotal, GrossTotal). Lines are removed
''' with the grid's navigator; new ones come from ctlInvoice (AddNewTreatment).
''' </summary>
Public Class ctlInvoiceItems
    Private ReadOnly m_Lines As New BindingList(Of InvoiceLine)

    Public Sub New()
        InitializeComponent()
        Me.GridControl1.DataSource = m_Lines
    End Sub

    ''' <summary>Whether the lines can be edited and removed (only drafts can).</summary>
    Public Property EditableGrid As Boolean
        Get
            Return Me.GridView1.OptionsBehavior.Editable
        End Get
        Set(ByVal Value As Boolean)
            Me.GridView1.OptionsBehavior.Editable = Value
            Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Enabled = Value
        End Set
    End Property

    ''' <summary>Adds one line at the end of the grid.</summary>
    Public Sub AddNewTreatment(ByVal objLine As InvoiceLine)
        m_Lines.Add(objLine)
    End Sub

    ''' <summary>Adds the lines of a stored invoice.</summary>
    Public Sub AddInvoiceLines(ByVal Lines As IEnumerable(Of InvoiceLine))
        For Each objLine As InvoiceLine In Lines
            m_Lines.Add(objLine)
        Next
    End Sub

    Public Sub RemoveAllInvoiceLines()
        m_Lines.Clear()
    End Sub

    ''' <summary>The grid's lines, with the value being edited taken in first.</summary>
    Public Function GetInvoiceLines() As List(Of InvoiceLine)
        Me.GridView1.PostEditor()
        Me.GridView1.UpdateCurrentRow()
        Return m_Lines.ToList()
    End Function

    ''' <summary>An edited quantity, price, discount or VAT changes the line's net value and total: show them.</summary>
    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Me.GridView1.RefreshData()
    End Sub
End Class
