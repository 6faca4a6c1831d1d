Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>All the patients at once, for the mail-merge export.</summary>
Public Class cColAstheneis
    ''' <summary>
    ''' Must be set before GetAstheneisMailMerge is called, since the method queries through it
    ''' without checking it.
    ''' </summary>
    Public Property oDB As cData

    ''' <summary>
    ''' The patients with the columns the export names (Onoma, Eponimo, ...), and with
    ''' IncludeFinance each one's charges, payments and balance.
    ''' </summary>
    Public Function GetAstheneisMailMerge(ByVal IncludeFinance As Boolean) As DataTable
        ' Quoted aliases keep their mixed case, which Firebird would fold to upper case, so the
        ' table's column names match the export's field names.
        Dim sSQL As String = "SELECT A.ONOMA AS ""Onoma"", A.EPONIMO AS ""Eponimo"", A.PATRONIMO AS ""Patronimo"", A.DIEFTINSI AS ""Dieftinsi"", " &
            "A.NOMOSPERIOXI AS ""NomosPerioxi"", A.POLI AS ""Poli"", A.TK AS ""TK"", A.FYLO AS ""Fylo"", A.EPAGELMA AS ""Epagelma"", " &
            "A.TAFTOTITA AS ""Taftotita"", A.GENISI AS ""Genisi"", A.PERTIL1 AS ""PerTil1"", A.PERTIL2 AS ""PerTil2"", A.PERTIL3 AS ""PerTil3"", " &
            "A.PERTIL4 AS ""PerTil4"", A.TIL1 AS ""Til1"", A.TIL2 AS ""Til2"", A.TIL3 AS ""Til3"", A.TIL4 AS ""Til4"", A.EMAIL AS ""EMail"", " &
            "A.ISTOSELIDA AS ""Istoselida"", A.SISTISAS AS ""Sistisas"", A.REMIND AS ""Remind"""
        If IncludeFinance Then
            ' Summing each table per HOSTID before joining keeps one row per patient; the LEFT
            ' JOINs keep patients with no rows, and COALESCE makes their sums 0, e.g. charges 50
            ' and no payments give Balance 50.
            sSQL &= ", COALESCE(C.SUMXREWSEIS, 0) AS ""SumXrewseis"", COALESCE(P.SUMPLIRWMES, 0) AS ""SumPlirwmes"", " &
                "COALESCE(C.SUMXREWSEIS, 0) - COALESCE(P.SUMPLIRWMES, 0) AS ""Balance"" FROM ASTHENEIS A " &
                "LEFT JOIN (SELECT HOSTID, SUM(THEVALUE) AS SUMXREWSEIS FROM CHARGES WHERE ""HOST"" = @HOST GROUP BY HOSTID) C ON C.HOSTID = A.ID " &
                "LEFT JOIN (SELECT HOSTID, SUM(THEVALUE) AS SUMPLIRWMES FROM PAYMENTS WHERE ""HOST"" = @HOST GROUP BY HOSTID) P ON P.HOSTID = A.ID"
        Else
            sSQL &= " FROM ASTHENEIS A"
        End If
        ' Appended after both branches so it always follows the FROM and its joins.
        sSQL &= " ORDER BY A.EPONIMO, A.ONOMA"
        ' Only the finance query uses @HOST, so the plain query gets no parameters.
        Dim Parameters As IDbDataParameter() = If(IncludeFinance, {New FbParameter("@HOST", CInt(modEnums.Hosts.Asthenis))}, Nothing)
        Return oDB.GetDataSet(sSQL, Parameters).Tables(0)
    End Function
End Class
