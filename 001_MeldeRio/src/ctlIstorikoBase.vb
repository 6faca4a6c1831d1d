' Base class for patient history tabs that bind nested ctlFieldBase field controls to one table
' row per patient, keyed by ID_ASTHENI. On Load it reads the row and passes it to every nested
' field control. On Save it collects parameters from those controls and builds a Firebird UPDATE
' OR INSERT. It then compares the returned UPDATES_COUNTER with the loaded one to detect
' concurrent edits. Derived classes supply the table name and may override the SQL, the extra
' parameters and the concurrency check.
Imports DevExpress.XtraEditors
Imports MainWrk
Public Class ctlIstorikoBase
    Inherits XtraUserControl
    Implements ITabHelper

    Public Property Asthenis As cAsthenis Implements ITabHelper.Asthenis

    Public Property DeleteRecordIfAllFieldsEmpty As Boolean = True


    Public Event DataChanged(ByVal sender As Object, ByVal e As EventArgs) Implements ITabHelper.DataChanged

    Public Sub OnDataChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' DataChangedEvent is the event's backing field, so a change marks the control dirty only
        ' once a handler is attached, which the host does after creating it.
        If DataChangedEvent IsNot Nothing Then
            IsDirty = True
            RaiseEvent DataChanged(sender, e)
        End If
    End Sub

    Public Property IsDirty As Boolean

    ''' <summary>
    ''' Returns True only when the control was dirty and the save succeeded; a failed save leaves
    ''' IsDirty set.
    ''' </summary>
    Public Function SaveIfDirty() As Boolean
        If IsDirty Then
            If Not Save() Then Return False
            IsDirty = False
            Return True
        End If
        Return False
    End Function

    Public Overridable Function GetUpdateOrInsertSQL() As String
        ' Save fills {0} with the column list and {1} with the parameter list; MATCHING on
        ' ID_ASTHENI keeps one row per patient.
        Dim updateOrInsertSQL As String = "UPDATE OR INSERT INTO " & GetTableName() & " ({0}) VALUES ({1}) MATCHING (ID_ASTHENI) RETURNING UPDATES_COUNTER"
        Return updateOrInsertSQL
    End Function

    Public Overridable Function GetDeleteSQL() As String
        Return String.Format("DELETE FROM " & GetTableName() & " WHERE ID_ASTHENI={0}", Asthenis.ID)
    End Function

    Public Overridable Sub CreateUpdateOrInsertParameters(ByVal dataParams As List(Of System.Data.IDbDataParameter))
        dataParams.Add(New FirebirdSql.Data.FirebirdClient.FbParameter("@ID_ASTHENI", CInt(Asthenis.ID)))
    End Sub

    Public Overridable Function CheckConcurrency() As Boolean
        Return True
    End Function

    Public Function Save() As Boolean Implements ITabHelper.Save
        Dim saveResult As Boolean = False
        Dim updateOrInsertSQL As String = GetUpdateOrInsertSQL()
        Dim dataParams As List(Of System.Data.IDbDataParameter) = New List(Of System.Data.IDbDataParameter)
        GetUserControls(Controls, dataParams)

        'specific functionality for any table
        CreateUpdateOrInsertParameters(dataParams)

        'add updates_counter parameter
        Dim p2 As System.Data.IDbDataParameter = New FirebirdSql.Data.FirebirdClient.FbParameter("@UPDATES_COUNTER", 1)
        dataParams.Add(p2)

        'create new and existing parameters
        Dim paramList As String = ""
        Dim ParamListNames As String = ""
        ' Builds both lists in parameter order. For example, @ID_ASTHENI and @UPDATES_COUNTER give
        ' the columns "ID_ASTHENI,UPDATES_COUNTER" and the values "@ID_ASTHENI,@UPDATES_COUNTER".
        For Each param As FirebirdSql.Data.FirebirdClient.FbParameter In dataParams
            If paramList <> "" Then
                paramList = paramList & "," & param.ParameterName.Replace("@", "")
                ParamListNames = ParamListNames & "," & param.ParameterName
            Else
                paramList = param.ParameterName.Replace("@", "")
                ParamListNames = param.ParameterName
            End If
        Next

        'get updatesCounter parameter to change and read value
        Dim p3 As New FirebirdSql.Data.FirebirdClient.FbParameter
        p3.ParameterName = "NEW_UPDATES_COUNTER"
        p3.Direction = ParameterDirection.Output
        ' This is added after the lists are built, so the output parameter is never written as a
        ' column.
        dataParams.Add(p3)

        updateOrInsertSQL = String.Format(updateOrInsertSQL, paramList, ParamListNames)

        Using cmd As FirebirdSql.Data.FirebirdClient.FbCommand = PubObjDB.Connection.CreateCommand
            Using trans As System.Data.IDbTransaction = PubObjDB.Connection.BeginTransaction

                cmd.Transaction = trans

                'save to db
                cmd.Parameters.AddRange(dataParams.ToArray)
                cmd.CommandText = updateOrInsertSQL

                Dim iAffectedRows As Integer = cmd.ExecuteNonQuery

                Dim iNewUpdatesCounter As Integer = p3.Value

                ' The returned counter must be exactly one above the loaded one. If the loaded
                ' value is 4, a returned 5 commits, while a returned 7 means another writer saved
                ' in between, so the transaction is rolled back. A row that was never loaded has
                ' counter 0 and expects 1.
                If CheckConcurrency() = False OrElse iNewUpdatesCounter = UpdatesCounter + 1 Then
                    UpdatesCounter = iNewUpdatesCounter
                    trans.Commit()
                    saveResult = True
                Else
                    trans.Rollback()
                    XtraMessageBox.Show(rm.GetString("ISTORIKO_ASTHENI_CONCURRENCY_UPDATE_ERROR"),
                                        rm.GetString("CANNOT_SAVE"),
                                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

            End Using
        End Using

        'delete record if all fields empty
        If DeleteRecordIfAllFieldsEmpty Then
            If saveResult Then
                ' Counts non-null parameter values, stopping at four. The base class contributes
                ' three non-null values (ID_ASTHENI, UPDATES_COUNTER and the returned counter), so
                ' exactly three means every field value was null.
                Dim allParamsAreEmpty As Boolean = dataParams.Where(Function(x) Not (IsDBNull(x.Value))).Take(4).Count = 3
                ' After the delete, the counter is reset to 0, so the next save is treated as a
                ' new row expecting 1.
                If allParamsAreEmpty Then
                    'execute delete sql
                    PubObjDB.ExecuteSQL(GetDeleteSQL, Nothing)
                    'reset UPDATES_COUNTER
                    UpdatesCounter = 0
                End If
            End If
        End If

        Return saveResult
    End Function

    Public Property UpdatesCounter As Integer

    Public Sub GetUserControls(ByVal controls As Control.ControlCollection, ByVal dataParams As List(Of System.Data.IDbDataParameter))
        ' Does not descend into a ctlFieldBase's own children, unlike GetMyUserControls, which
        ' also visits them.
        For Each ctl As Control In controls
            Dim myUserControl As ctlFieldBase = TryCast(ctl, ctlFieldBase)
            If Not myUserControl Is Nothing Then
                dataParams.AddRange(myUserControl.GetDataParameters())
            ElseIf ctl.Controls.Count > 0 Then
                GetUserControls(ctl.Controls, dataParams)
            End If
        Next
    End Sub

    Public Overridable Function GetControllMinSize() As System.Drawing.Size Implements ITabHelper.GetControllMinSize
        Return New System.Drawing.Size(100, 100)
    End Function

    Public Sub SetDockStyle(ByVal dockStyle As System.Windows.Forms.DockStyle) Implements ITabHelper.SetDockStyle
        Dock = dockStyle
    End Sub

    Public Overridable Function GetLoadDataSQL() As String Implements ITabHelper.GetLoadDataSQL
        Return String.Format("SELECT * FROM " & GetTableName() & " WHERE ID_ASTHENI={0}", Asthenis.ID)
    End Function

    Private Sub ctlIstorikoBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without a database object nothing is loaded and UpdatesCounter stays 0.
        If PubObjDB Is Nothing Then Exit Sub
        Dim selectSQL As String = GetLoadDataSQL()
        Using dr As System.Data.IDataReader = PubObjDB.GetDataReader(selectSQL, Nothing)
            ' Each row read overwrites the counter and the field values, so the last row wins;
            ' with no row, the counter stays 0.
            While dr.Read
                UpdatesCounter = dr("UPDATES_COUNTER")
                GetMyUserControls(Controls, dr)
            End While
        End Using
    End Sub

    Public Property LastModified As Date?

    Public Overridable Function GetTableName() As String
        Return "no_table_specified"
    End Function

    Public Sub GetMyUserControls(ByVal controls As Control.ControlCollection, ByVal dr As System.Data.IDataReader)
        For Each ctl As Control In controls
            Dim myUserControl As ctlFieldBase = TryCast(ctl, ctlFieldBase)
            If Not myUserControl Is Nothing Then
                myUserControl.LoadData(dr)
            End If
            If ctl.Controls.Count > 0 Then GetMyUserControls(ctl.Controls, dr)
        Next
    End Sub
End Class
