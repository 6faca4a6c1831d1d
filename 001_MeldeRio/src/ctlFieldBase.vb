''' <summary>
''' Base for data fields. Subclasses override LoadData, GetDataParameters and
''' ShouldHighlightControl. The base reads nothing, returns an empty list and never asks for
''' highlighting.
''' </summary>
Public Class ctlFieldBase

    Implements IControlDataHelper

    Public Event DataChanged(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Indicates whether the user should pay attention to this field.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility( _
        System.ComponentModel.DesignerSerializationVisibility.Hidden), _
        System.ComponentModel.EditorBrowsable( _
        System.ComponentModel.EditorBrowsableState.Advanced), _
        System.ComponentModel.Browsable(False)> _
    Public Property Highlighted() As Boolean
        Get
            Return _Highlighted
        End Get

        Set(ByVal value As Boolean)
            ' Returning early leaves BackColor untouched when the state does not change.
            If _Highlighted = value Then Exit Property

            _Highlighted = value

            If value Then
                Me.BackColor = Color.LightYellow
            Else
                ' Restores the appearance default, not any colour set before highlighting, so a
                ' custom BackColor is lost after un-highlighting.
                Me.BackColor = DefaultAppearance.BackColor
            End If
        End Set
    End Property
    Private _Highlighted As Boolean

    ''' <summary>
    ''' Determines whether the control is "highlighted" or not.
    ''' </summary>
    ''' <returns>True for "highlighted"</returns>
    ''' <remarks>
    ''' If the control holds a single atomic piece of data, it is
    ''' simply a matter of whether that data is non-zero or non-blank.
    ''' However, sometimes a control stores multiple data points.
    ''' </remarks>
    Public Overridable Function ShouldHighlightControl() As Boolean
        ' Because this returns False, an override that combines MyBase with Or depends only on its
        ' own test.
        Return False
    End Function


#Region "Data Methods"

    ''' <summary>
    ''' Reads the control's value(s) from <paramref name="record"/>.
    ''' </summary>
    ''' <param name="record">A record of the data object types contained within</param>
    ''' <remarks>
    ''' It is possible for different <see cref="ctlFieldBase"/>s to hold
    ''' data values of the same type. For this reason, special care must
    ''' be taken to ensure that such controls are positioned such that
    ''' their values do not conflict. Generally speaking, this means that 
    ''' the controls should save values at different rows.
    ''' </remarks>
    Public Overridable Sub LoadData(ByVal record As IDataReader) Implements IControlDataHelper.LoadData

    End Sub

    ''' <summary>
    ''' Returns a list of parameters to be passed to the SQL Insert/Update command.
    ''' </summary>
    ''' <returns>List of parameters to be passed to the SQL Insert/Update command.</returns>
    ''' <remarks>
    ''' The generic implementation is appropriate for use as the first line of
    ''' any overriding methods.
    ''' </remarks>
    Public Overridable Function GetDataParameters() As System.Collections.Generic.List(Of System.Data.IDbDataParameter) Implements IControlDataHelper.GetDataParameters
        ' A new list is built on every call, so overrides can Add their parameters without sharing
        ' state between saves.
        Dim parameters = New List(Of IDbDataParameter)
        Return parameters
    End Function


    ''' <summary>
    ''' Called by child controls when their data changes.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' <see cref="ctlFieldBase"/>.<see cref="NotifyParentForDataChanged" /> works by
    ''' searching a control's parent tree until it finds a top-level Istoriko control,
    ''' where the code calls <see cref="ctlIstorikoBase"/>.<see cref="ctlIstorikoBase.OnDataChanged" />
    ''' as if the data change originated therein.
    ''' </remarks>
    Public Sub NotifyParentForDataChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Walks up from the direct parent and notifies only the nearest ctlIstorikoBase. If there
        ' is none, e.g. before the field is placed on a form, nothing happens.
        Dim parent As Control = Me.Parent
        Do While parent IsNot Nothing
            If TypeOf parent Is ctlIstorikoBase Then
                Dim _parent As ctlIstorikoBase = CType(parent, ctlIstorikoBase)
                _parent.OnDataChanged(sender, e)
                Exit Do
            Else
                parent = parent.Parent
            End If
        Loop
    End Sub

#End Region


End Class
