Imports System.IO
Imports System.Configuration

''' <summary>
''' Remembers each form's size, place and window state between runs, in FormSettings.xml in the
''' program folder (one Form element per form name), and saves the program's settings.
''' </summary>
Public Class cWinForms
    Public ReadOnly SettingsFile As String
    Private ReadOnly AppSettings As ApplicationSettingsBase
    Private ReadOnly Doc As XDocument

    ''' <param name="oAppSettings">The program's settings (My.Settings), saved by SaveSettings.</param>
    ''' <param name="sFolder">Folder of FormSettings.xml; the program folder when left out.</param>
    Public Sub New(Optional ByVal oAppSettings As ApplicationSettingsBase = Nothing, Optional ByVal sFolder As String = Nothing)
        AppSettings = oAppSettings
        SettingsFile = Path.Combine(If(sFolder, AppDomain.CurrentDomain.BaseDirectory), "FormSettings.xml")
        Doc = If(File.Exists(SettingsFile), XDocument.Load(SettingsFile), New XDocument(New XElement("Forms")))
    End Sub

    ''' <summary>Puts the form back at its saved size and place.</summary>
    Public Sub LoadFormPosition(ByVal frm As Form)
        LoadPosition(frm, False)
    End Sub

    ''' <summary>Puts the (main) window back at its saved size, place and window state.</summary>
    Public Sub LoadFormPositionWnd(ByVal frm As Form)
        LoadPosition(frm, True)
    End Sub

    ''' <summary>
    ''' Records the form's size and place (its normal bounds when maximized or minimized) and
    ''' whether it is maximized, and writes the file.
    ''' </summary>
    Public Sub SaveFormPosition(ByVal frm As Form)
        Dim r As Rectangle = If(frm.WindowState = FormWindowState.Normal, frm.Bounds, frm.RestoreBounds)
        Dim el As XElement = FormElement(frm)
        If el Is Nothing Then
            el = New XElement("Form", New XAttribute("Name", FormName(frm)))
            Doc.Root.Add(el)
        End If
        el.SetAttributeValue("X", r.X)
        el.SetAttributeValue("Y", r.Y)
        el.SetAttributeValue("Width", r.Width)
        el.SetAttributeValue("Height", r.Height)
        el.SetAttributeValue("Maximized", frm.WindowState = FormWindowState.Maximized)
        Doc.Save(SettingsFile)
    End Sub

    ''' <summary>Saves the program's settings and the form positions.</summary>
    Public Sub SaveSettings()
        If AppSettings IsNot Nothing Then AppSettings.Save()
        Doc.Save(SettingsFile)
    End Sub

    Private Sub LoadPosition(ByVal frm As Form, ByVal bWindowState As Boolean)
        Dim el As XElement = FormElement(frm)
        If el Is Nothing Then Return
        frm.StartPosition = FormStartPosition.Manual
        frm.Bounds = New Rectangle(CInt(el.@X), CInt(el.@Y), CInt(el.@Width), CInt(el.@Height))
        If bWindowState AndAlso CBool(el.@Maximized) Then frm.WindowState = FormWindowState.Maximized
    End Sub

    Private Function FormElement(ByVal frm As Form) As XElement
        Dim sName As String = FormName(frm)
        Return Doc.Root.Elements("Form").FirstOrDefault(Function(x) x.@Name = sName)
    End Function

    Private Shared Function FormName(ByVal frm As Form) As String
        Return If(String.IsNullOrEmpty(frm.Name), frm.GetType.Name, frm.Name)
    End Function
End Class
