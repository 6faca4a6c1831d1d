Imports DevExpress.XtraScheduler
Imports MainWrk

''' <summary>
''' The controller of frmAppointmentEditDialog. Besides the base's start, end, subject and
''' resources it gives the appointment's own fields (patient, status, label, flags), read from and
''' written to the appointment's custom fields, which the storage maps to ASTHENWNRANDEVOU.
''' </summary>
Public Class MyAppointmentFormController
    Inherits DevExpress.XtraScheduler.UI.AppointmentFormController

    Private ReadOnly apt As Appointment

    Public Sub New(ByVal control As SchedulerControl, ByVal apt As Appointment)
        MyBase.New(control, apt)
        Me.apt = apt
    End Sub

    ''' <summary>The field's value; Nothing for a field unset or null.</summary>
    Private Function GetField(ByVal FieldName As String) As Object
        Dim v As Object = apt.CustomFields(FieldName)
        If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
        Return v
    End Function

    Private Sub SetField(ByVal FieldName As String, ByVal Value As Object)
        apt.CustomFields(FieldName) = If(Value, DBNull.Value)
    End Sub

    Public Property CustomSimeioseis As String
        Get
            Return CStr(If(GetField("SIMIOSEIS"), ""))
        End Get
        Set(ByVal value As String)
            SetField("SIMIOSEIS", value)
        End Set
    End Property

    ''' <summary>The patient's number in the appointment book (AR_VIVLIOU_ASTHENWN).</summary>
    Public Property CustomArVivliouAsthenwn As String
        Get
            Return CStr(If(GetField("AR_VIVLIOU_ASTHENWN"), ""))
        End Get
        Set(ByVal value As String)
            SetField("AR_VIVLIOU_ASTHENWN", If(String.IsNullOrEmpty(value), Nothing, value))
        End Set
    End Property

    ''' <summary>
    ''' The appointment's patient, with the name and phones the book shows; Nothing when IDASTHENI
    ''' is 0 or less. Setting Nothing stores IDASTHENI -1.
    ''' </summary>
    Public Property CustomAsthenis As cAsthenis
        Get
            Dim id As Object = GetField("IDASTHENI")
            If id Is Nothing OrElse CInt(id) <= 0 Then Return Nothing
            Dim a As New cAsthenis
            a.ID = CStr(id)
            a.Onoma = CStr(If(GetField("ONOMA"), ""))
            a.Eponimo = CStr(If(GetField("EPONIMO"), ""))
            a.Patronimo = CStr(If(GetField("PATRONIMO"), ""))
            a.PerTil1 = CStr(If(GetField("PERTIL1"), ""))
            a.PerTil2 = CStr(If(GetField("PERTIL2"), ""))
            a.PerTil3 = CStr(If(GetField("PERTIL3"), ""))
            a.PerTil4 = CStr(If(GetField("PERTIL4"), ""))
            a.Til1 = CStr(If(GetField("TIL1"), ""))
            a.Til2 = CStr(If(GetField("TIL2"), ""))
            a.Til3 = CStr(If(GetField("TIL3"), ""))
            a.Til4 = CStr(If(GetField("TIL4"), ""))
            Return a
        End Get
        Set(ByVal value As cAsthenis)
            If value Is Nothing OrElse String.IsNullOrEmpty(value.ID) Then
                SetField("IDASTHENI", -1)
                For Each f As String In {"ONOMA", "EPONIMO", "PATRONIMO", "PERTIL1", "PERTIL2", "PERTIL3", "PERTIL4", "TIL1", "TIL2", "TIL3", "TIL4"}
                    SetField(f, Nothing)
                Next
            Else
                SetField("IDASTHENI", CInt(value.ID))
                SetField("ONOMA", value.Onoma)
                SetField("EPONIMO", value.Eponimo)
                SetField("PATRONIMO", value.Patronimo)
                SetField("PERTIL1", value.PerTil1)
                SetField("PERTIL2", value.PerTil2)
                SetField("PERTIL3", value.PerTil3)
                SetField("PERTIL4", value.PerTil4)
                SetField("TIL1", value.Til1)
                SetField("TIL2", value.Til2)
                SetField("TIL3", value.Til3)
                SetField("TIL4", value.Til4)
            End If
        End Set
    End Property

    Public Property CustomKatastasi As modEnums.KatastasiRandevou
        Get
            Return CType(CInt(If(GetField("KATASTASI"), 0)), modEnums.KatastasiRandevou)
        End Get
        Set(ByVal value As modEnums.KatastasiRandevou)
            SetField("KATASTASI", CInt(value))
        End Set
    End Property

    ''' <summary>The label's ID, Nothing for none.</summary>
    Public Property CustomLabelID As Object
        Get
            Return GetField("LABELID")
        End Get
        Set(ByVal value As Object)
            SetField("LABELID", value)
        End Set
    End Property

    Public Property CustomLabelColor As Object
        Get
            Return GetField("LABEL_COLOR")
        End Get
        Set(ByVal value As Object)
            SetField("LABEL_COLOR", value)
        End Set
    End Property

    Public Property CustomLabelName As Object
        Get
            Return GetField("LABEL_NAME")
        End Get
        Set(ByVal value As Object)
            SetField("LABEL_NAME", value)
        End Set
    End Property

    ''' <summary>Whether the background check deletes the appointment once it is past.</summary>
    Public Property CustomAutoDelete As Boolean
        Get
            Return CBool(If(GetField("AUTODELETE"), False))
        End Get
        Set(ByVal value As Boolean)
            SetField("AUTODELETE", value)
        End Set
    End Property

    ''' <summary>Whether the background check sets the status of the appointment once it is past.</summary>
    Public Property CustomAutoKatastasi As Boolean
        Get
            Return CBool(If(GetField("AUTOKATASTASI"), False))
        End Get
        Set(ByVal value As Boolean)
            SetField("AUTOKATASTASI", value)
        End Set
    End Property

End Class
