''' <summary>A field control that reads its value from a record and hands back its SQL parameters.</summary>
Public Interface IControlDataHelper
    Sub LoadData(ByVal record As IDataReader)
    Function GetDataParameters() As List(Of IDbDataParameter)
End Interface
