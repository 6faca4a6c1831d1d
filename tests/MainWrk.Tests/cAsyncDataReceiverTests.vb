Imports System.Threading
Imports Xunit
Imports DataWrk
Imports MainWrk

''' <summary>The background query of the lists (needs a display: run under xvfb-run).</summary>
Public Class cAsyncDataReceiverTests

    ''' <summary>Pumps the form's messages until Done or ten seconds pass.</summary>
    Private Shared Sub WaitFor(ByVal Done As Func(Of Boolean))
        ' The worker's results reach this thread through the form's message queue, so DoEvents
        ' must run while waiting; the time limit stops a lost callback from hanging the test.
        Dim Until As Date = Now.AddSeconds(10)
        While Not Done() AndAlso Now < Until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    <Fact>
    Public Sub FilledDatasetComesBackOnTheControlsThread()
        Dim db As New cData(TestDb.Create("async"))
        db.ExecuteSQL("INSERT INTO APPOINTMENT_LABELS (ID, NAME, COLOR) VALUES (1, 'Urgent', 255)")
        Using frm As New Form
            ' Reading Handle creates the window handle, which a control needs before calls can be
            ' marshalled onto its thread.
            Dim h As IntPtr = frm.Handle
            ' Ctl is the control on whose thread the results are raised.
            Dim receiver As New cAsyncDataReceiver With {.objDB = db, .Ctl = frm}
            Dim returned As DataSet = Nothing
            Dim onThread As Integer = -1
            AddHandler receiver.onDatasetReturn, Sub(ds As DataSet)
                                                     returned = ds
                                                     onThread = Thread.CurrentThread.ManagedThreadId
                                                 End Sub
            Dim labels As New dsAppointmentLabels
            ' The typed dataset is passed in to be filled under the name of its APPOINTMENT_LABELS
            ' table.
            receiver.GetDatasetInNewThread("SELECT ID, NAME, COLOR FROM APPOINTMENT_LABELS", labels, labels.APPOINTMENT_LABELS.TableName, True, 0, False)
            WaitFor(Function() returned IsNot Nothing)

            ' The same dataset object comes back filled in place, and the handler ran on this
            ' thread rather than on the worker's.
            Assert.Same(labels, returned)
            Assert.Equal(Thread.CurrentThread.ManagedThreadId, onThread)
            Assert.Equal("Urgent", labels.APPOINTMENT_LABELS(0).NAME)
        End Using
    End Sub

    <Fact>
    Public Sub BadQueryIsReportedAsDatabaseException()
        Dim db As New cData(TestDb.Create("async"))
        Using frm As New Form
            Dim h As IntPtr = frm.Handle
            Dim receiver As New cAsyncDataReceiver With {.objDB = db, .Ctl = frm}
            Dim failure As Exception = Nothing
            Dim returned As Boolean = False
            ' For a failing query only the exception handler should fire.
            AddHandler receiver.onDatabaseException, Sub(ex As Exception) failure = ex
            AddHandler receiver.onDatasetReturn, Sub(ds As DataSet) returned = True
            Dim ds2 As New DataSet
            ds2.Tables.Add("LOOKUP")
            ' The column does not exist, so the server rejects the query.
            receiver.GetDatasetInNewThread("SELECT NO_SUCH_COLUMN FROM ASTHENEIS", ds2, "LOOKUP")
            WaitFor(Function() failure IsNot Nothing)

            ' The provider's FbException reaches the handler as it is, without being wrapped.
            Assert.IsType(Of FirebirdSql.Data.FirebirdClient.FbException)(failure)
            Assert.False(returned)
        End Using
    End Sub

    <Fact>
    Public Sub QueryOnACutConnectionAsksAndRetryReturnsTheRows()
        ' Pooling is switched on here, unlike in the string TestDb gives.
        Dim cs As String = TestDb.Create("async").Replace("Pooling=false", "Pooling=true")
        Dim db As New cData(cs)
        db.ExecuteSQL("INSERT INTO APPOINTMENT_LABELS (ID, NAME, COLOR) VALUES (1, 'Urgent', 255)")
        Using frm As New Form
            Dim h As IntPtr = frm.Handle
            Dim receiver As New cAsyncDataReceiver With {.objDB = db, .Ctl = frm}
            Dim asked As Integer = 0
            Dim returned As DataSet = Nothing
            AddHandler receiver.onConnectionRetry, Sub(ex As Exception, sSQL As String, ByRef Retry As Boolean)
                                                       asked += 1
                                                       Retry = asked < 3
                                                   End Sub
            AddHandler receiver.onDatasetReturn, Sub(ds As DataSet) returned = ds
            ' A first query runs on the live connection before the attachments are cut.
            receiver.GetDatasetInNewThread("SELECT ID FROM APPOINTMENT_LABELS", New DataSet, "LABELS", True, 0, True)
            TestDb.CutAttachments(cs)
            returned = Nothing
            ' The second query meets the cut connection, and the handler answers Retry = True
            ' (asked 1 < 3).
            receiver.GetDatasetInNewThread("SELECT ID FROM APPOINTMENT_LABELS", New DataSet, "LABELS")
            WaitFor(Function() returned IsNot Nothing)

            ' One answer was enough: the retry reconnected and returned the single label row.
            Assert.Equal(1, asked)
            Assert.Equal(1, returned.Tables("LABELS").Rows.Count)
        End Using
    End Sub
End Class
