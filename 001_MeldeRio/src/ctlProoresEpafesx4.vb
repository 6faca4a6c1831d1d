''' <summary>
''' Keeps four contact selections, one per child contact panel, in database columns whose names are
''' this control's Name plus a fixed suffix (a control named X uses X_PROSOLISTHISI, X_KENTRIKH,
''' X_ARISTERA and X_DEKSIA). LoadData hands each non-null column value to the matching panel's
''' SetSelectedContacts. GetDataParameters does the reverse: it turns each panel's ToString text
''' into a Firebird parameter, and an empty string becomes NULL so the load and save paths match.
''' When any panel raises DataChanged, the control recomputes its highlight and then tells its
''' parent.
''' </summary>
Public Class ctlProoresEpafesx4

    Public Overrides Sub LoadData(ByVal record As System.Data.IDataReader)
        MyBase.LoadData(record)

        ' GetOrdinal needs the column to be in the result set. A NULL column skips
        ' SetSelectedContacts, so this method leaves that panel's selection as it was.
        If Not record.IsDBNull(record.GetOrdinal(Me.Name & "_PROSOLISTHISI")) Then
            EpafesProsolisthisi.CtlPerioEpafes1.SetSelectedContacts(record(Me.Name & "_PROSOLISTHISI"), True)
        End If

        If Not record.IsDBNull(record.GetOrdinal(Me.Name & "_KENTRIKH")) Then
            EpafesKentriki.CtlPerioEpafes1.SetSelectedContacts(record(Me.Name & "_KENTRIKH"), True)
        End If

        If Not record.IsDBNull(record.GetOrdinal(Me.Name & "_ARISTERA")) Then
            EpafesAristera.CtlPerioEpafes1.SetSelectedContacts(record(Me.Name & "_ARISTERA"), True)
        End If

        If Not record.IsDBNull(record.GetOrdinal(Me.Name & "_DEKSIA")) Then
            EpafesDeksia.CtlPerioEpafes1.SetSelectedContacts(record(Me.Name & "_DEKSIA"), True)
        End If

    End Sub

    Public Overrides Function GetDataParameters() As System.Collections.Generic.List(Of System.Data.IDbDataParameter)
        ' The base list is taken first, so the base class's parameters come ahead of these four.
        Dim lst As List(Of System.Data.IDbDataParameter) = MyBase.GetDataParameters()

        ' An empty ToString is sent as DBNull.Value, which stores NULL instead of an empty string.
        ' LoadData then skips that column on the next read.
        Dim param1 As New FirebirdSql.Data.FirebirdClient.FbParameter("@" & Me.Name & "_PROSOLISTHISI", If(String.IsNullOrEmpty(EpafesProsolisthisi.CtlPerioEpafes1.ToString), DBNull.Value, Me.EpafesProsolisthisi.CtlPerioEpafes1.ToString))
        lst.Add(param1)
        Dim param11 As New FirebirdSql.Data.FirebirdClient.FbParameter("@" & Me.Name & "_KENTRIKH", If(String.IsNullOrEmpty(EpafesKentriki.CtlPerioEpafes1.ToString), DBNull.Value, Me.EpafesKentriki.CtlPerioEpafes1.ToString))
        lst.Add(param11)
        Dim param12 As New FirebirdSql.Data.FirebirdClient.FbParameter("@" & Me.Name & "_ARISTERA", If(String.IsNullOrEmpty(EpafesAristera.CtlPerioEpafes1.ToString), DBNull.Value, Me.EpafesAristera.CtlPerioEpafes1.ToString))
        lst.Add(param12)
        Dim param2 As New FirebirdSql.Data.FirebirdClient.FbParameter("@" & Me.Name & "_DEKSIA", If(String.IsNullOrEmpty(EpafesDeksia.CtlPerioEpafes1.ToString), DBNull.Value, Me.EpafesDeksia.CtlPerioEpafes1.ToString))
        lst.Add(param2)

        Return lst
    End Function

    Public Overrides Function ShouldHighlightControl() As Boolean
        Dim res As Boolean = MyBase.ShouldHighlightControl()
        ' Or does not short-circuit, so all four counts are read. The control is highlighted if
        ' the base says so or if any panel has at least one selected contact.
        res = res Or EpafesAristera.CtlPerioEpafes1.SelectedContacts.Count > 0 Or EpafesDeksia.CtlPerioEpafes1.SelectedContacts.Count > 0 Or EpafesKentriki.CtlPerioEpafes1.SelectedContacts.Count > 0 Or EpafesProsolisthisi.CtlPerioEpafes1.SelectedContacts.Count > 0
        Return res
    End Function

    Private Sub Epafes_DataChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EpafesDeksia.DataChanged, EpafesAristera.DataChanged, EpafesKentriki.DataChanged, EpafesProsolisthisi.DataChanged
        ' The highlight is updated before the parent is notified, so the parent already sees the
        ' new state.
        Me.Highlighted = ShouldHighlightControl()
        MyBase.NotifyParentForDataChanged(Me, e)

    End Sub
End Class
