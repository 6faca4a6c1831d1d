Imports System.Resources
Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' Draws a patient's dental chart: the teeth of the chosen dentition in two rows, upper and lower,
''' each tooth filled with the colour of the works (PATIENTTREATMENT) of the chosen category on it.
''' The picture goes to ImageWithWorks and, with DrawActiveImage, to the PictureBox.
''' </summary>
Public Class cTreatmentDesigner
    ''' <summary>The dentition the chart shows.</summary>
    Public Enum Fragmos
        ''' <summary>The permanent teeth, 11-48.</summary>
        Monimos = 0
        ''' <summary>The primary teeth, 51-85.</summary>
        Nehgilos = 1
    End Enum

    ''' <summary>The perio chart's state (the perio page is hidden, so it is never modified).</summary>
    Public Class cPerioDesigner
        Public Property Modified As Boolean
    End Class

    Private Const CanvasWidth As Integer = 1000, CanvasHeight As Integer = 420
    Private ReadOnly m_rm As ResourceManager
    Private m_Graphics As Graphics
    ''' <summary>Each tooth of the chart and where it is drawn.</summary>
    Private ReadOnly m_Teeth As New Dictionary(Of Integer, Rectangle)
    ''' <summary>The works' colour by tooth number.</summary>
    Private ReadOnly m_Works As New Dictionary(Of Integer, Color)

    Public Sub New(ByVal rm As ResourceManager)
        m_rm = rm
    End Sub

    Public Property EpilegmenosFragmos As Fragmos
    Public Property SelectedTreatmentCategory As modEnums.TreatmentCategory
    ''' <summary>The folder of the chart's pictures, ending in a path separator.</summary>
    Public Property MapsPath As String = ""
    ''' <summary>The chart's background picture; a white one is used when the file is missing.</summary>
    Public Property CanvasFileName As String = ""
    Public Property PictureBox As PictureBox
    Public Property Asthenis As cAsthenis
    Public Property oDB As cData
    Public Property PerioDesigner As New cPerioDesigner
    ''' <summary>The drawn chart.</summary>
    Public Property ImageWithWorks As Image

    ''' <summary>Starts with every tooth whole: no works drawn.</summary>
    Public Sub LoadAllWhole()
        m_Works.Clear()
    End Sub

    ''' <summary>Makes the chart's picture from the canvas file, or a white one.</summary>
    Public Sub CreateImageObjects()
        If CanvasFileName <> "" AndAlso IO.File.Exists(CanvasFileName) Then
            Using img As Image = Image.FromFile(CanvasFileName)
                ImageWithWorks = New Bitmap(img)
            End Using
        Else
            ImageWithWorks = New Bitmap(CanvasWidth, CanvasHeight)
            Using g As Graphics = Graphics.FromImage(ImageWithWorks)
                g.Clear(Color.White)
            End Using
        End If
    End Sub

    Public Sub CreateGraphics()
        m_Graphics = Graphics.FromImage(ImageWithWorks)
    End Sub

    ''' <summary>
    ''' Places the collection's teeth of the chosen dentition: the upper jaw in the top row (18..11,
    ''' 21..28), the lower in the bottom row (48..41, 31..38), from the patient's right to left.
    ''' </summary>
    Public Sub LoadToothCollection(ByVal Teeth As cToothCollection)
        m_Teeth.Clear()
        Dim PerHalf As Integer = If(EpilegmenosFragmos = Fragmos.Monimos, 8, 5)
        Dim Width As Integer = ImageWithWorks.Width \ (PerHalf * 2), Height As Integer = ImageWithWorks.Height \ 2
        For Each oTooth As cTooth In Teeth
            Dim Number As Integer = CInt(oTooth.ToothNumber)
            If oTooth.Nehgilo <> (EpilegmenosFragmos = Fragmos.Nehgilos) Then Continue For
            Dim Quadrant As Integer = (Number \ 10 - 1) Mod 4 + 1, Position As Integer = Number Mod 10
            ' Quadrants 1 and 4 are on the patient's right, drawn on the left from the midline out.
            Dim Column As Integer = If(Quadrant = 1 OrElse Quadrant = 4, PerHalf - Position, PerHalf + Position - 1)
            m_Teeth(Number) = New Rectangle(Column * Width + 2, If(Quadrant <= 2, 0, Height) + 2, Width - 4, Height - 4)
        Next
    End Sub

    ''' <summary>Reads the patient's works of the chosen category and draws the chart with them.</summary>
    Public Sub DrawPatientTreatment()
        Dim t As DataTable = oDB.GetDataSet("SELECT TOOTHNUMBER, XRWMA FROM PATIENTTREATMENT WHERE PATIENTID = @PATIENTID AND TREATMENTCATEGORY = @TREATMENTCATEGORY ORDER BY Z_ORDER, ID",
                                            {New FbParameter("@PATIENTID", CInt(Val(Asthenis.ID))), New FbParameter("@TREATMENTCATEGORY", CInt(SelectedTreatmentCategory))}).Tables(0)
        For Each r As DataRow In t.Rows
            If Not IsDBNull(r("TOOTHNUMBER")) Then m_Works(CInt(r("TOOTHNUMBER"))) = WorkColor(r("XRWMA"))
        Next
        Using Font As New Font(FontFamily.GenericSansSerif, 12), Pen As New Pen(Color.Black, 2)
            For Each Tooth As KeyValuePair(Of Integer, Rectangle) In m_Teeth
                If m_Works.ContainsKey(Tooth.Key) Then
                    Using Brush As New SolidBrush(m_Works(Tooth.Key))
                        m_Graphics.FillRectangle(Brush, Tooth.Value)
                    End Using
                End If
                m_Graphics.DrawRectangle(Pen, Tooth.Value)
                m_Graphics.DrawString(CStr(Tooth.Key), Font, Brushes.Black, Tooth.Value.X + 4, Tooth.Value.Y + 4)
            Next
            If SelectedTreatmentCategory = modEnums.TreatmentCategory.Proteinomeno AndAlso m_rm IsNot Nothing Then
                m_Graphics.DrawString(m_rm.GetString("RECOMMENDED_TREATMENT_PLAN"), Font, Brushes.Black, 4, ImageWithWorks.Height \ 2 - 10)
            End If
        End Using
    End Sub

    ''' <summary>The work's colour (a colour name or an ARGB number), light blue when it has none.</summary>
    Private Shared Function WorkColor(ByVal Value As Object) As Color
        If IsDBNull(Value) OrElse CStr(Value).Trim = "" Then Return Color.LightBlue
        Dim Argb As Integer
        If Integer.TryParse(CStr(Value), Argb) Then Return Color.FromArgb(Argb)
        Dim c As Color = Color.FromName(CStr(Value).Trim)
        Return If(c.IsKnownColor, c, Color.LightBlue)
    End Function

    ''' <summary>Sizes the PictureBox to Width×Height, the whole chart scaled into it.</summary>
    Public Sub ScalePictureBox(ByVal Width As Integer, ByVal Height As Integer, ByVal Style As modEnums.TreatmentPlanContainerStyle)
        PictureBox.Size = New Size(Width, Height)
        PictureBox.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>Shows the drawn chart in the PictureBox.</summary>
    Public Sub DrawActiveImage()
        PictureBox.Image = ImageWithWorks
        PictureBox.Refresh()
    End Sub
End Class
