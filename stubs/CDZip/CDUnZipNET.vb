' Stand-in for the CDUnZipNET unzip component (a commercial zip library, not served by a registry
' here), as frmUpdater uses it: setting ActionDZ = DUZ_AZ_Run_unzip unzips the entries of ZIPFile
' that Filespec names into Destination for real through System.IO.Compression, in the calling
' thread, raising UnZipMajorStatus per entry (when MajorStatusFlag) and UnZipMessageCallback to ask
' before replacing a file when OverwriteFlag is off (when MessageCallbackFlag), then sets ErrorCode.
' The other properties the Designer sets are kept only.
Imports System.ComponentModel
Imports System.IO
Imports System.IO.Compression
Imports System.Text.RegularExpressions

Public Class CDUnZipNET
    Inherits Component

    Public Enum DUZACTION
        DUZ_AZ_none = 0
        ''' <summary>Unzips the entries Filespec names into Destination.</summary>
        DUZ_AZ_Run_unzip = 1
    End Enum

    Public Enum UNZIPRESPONSE
        ''' <summary>No action has run.</summary>
        NON = -1
        RR_OK = 0
        ''' <summary>ZIPFile is missing or no zip.</summary>
        RR_NOZIPFILE = 1
        ''' <summary>No entry fits Filespec.</summary>
        RR_NOFILES = 2
        ''' <summary>A file could not be written.</summary>
        RR_FILEWRITE = 3
        ''' <summary>A callback answered cancel.</summary>
        RR_CANCELLED = 4
    End Enum

    Public Enum UNZIPSUBOPTION
        NullString = 0
    End Enum

    Public Enum MSGID
        ''' <summary>lpsz1 exists already; idOk/idYes replace it, idCancel stops, any other answer skips it.</summary>
        MSGID_OVERWRITE = 1
    End Enum

    Public Event UnZipMajorStatus(ByVal ItemName As String, ByVal Percent As Integer, ByRef bCancel As Integer)
    Public Event UnZipMessageCallback(ByVal MsgID As MSGID, ByVal mbType As UInteger, ByVal p1 As Integer, ByVal p2 As Integer, ByRef lpsz1 As String, ByRef lpsz2 As String, ByRef rc As Integer)

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As IContainer)
        container.Add(Me)
    End Sub

    Private eAction As DUZACTION

    ''' <summary>Setting an action runs it at once.</summary>
    Public Property ActionDZ As DUZACTION
        Get
            Return eAction
        End Get
        Set(ByVal value As DUZACTION)
            eAction = value
            If value = DUZACTION.DUZ_AZ_Run_unzip Then ErrorCode = Unzip()
        End Set
    End Property

    Public Property ErrorCode As UNZIPRESPONSE = UNZIPRESPONSE.NON
    Public Property ZIPFile As String = ""
    ''' <summary>The folder to unzip into, quoted or not.</summary>
    Public Property Destination As String = ""
    ''' <summary>Wildcard specs of the entries, separated by spaces; "*.*" takes every entry.</summary>
    Public Property Filespec As String = ""
    Public Property OverwriteFlag As Boolean
    ''' <summary>Specs without a folder fit entries of the zip's subfolders too.</summary>
    Public Property RecurseFlag As Boolean
    Public Property MajorStatusFlag As Boolean
    Public Property MessageCallbackFlag As Boolean

    Public Property AllQuiet As Boolean
    Public Property BackgroundProcessFlag As Boolean
    Public Property ConvertLFToCRLFFlag As Boolean
    Public Property DecryptCode As String
    Public Property DecryptFlag As Boolean
    Public Property DiagnosticFlag As Boolean
    Public Property ExtProgTitle As String
    Public Property FreshenFlag As Boolean
    Public Property MemoryBlock As Object
    Public Property MemoryBlockSize As Long
    Public Property MinorStatusFlag As Boolean
    Public Property NoDirectoryItemsFlag As Boolean
    Public Property NoDirectoryNamesFlag As Boolean
    Public Property QuietFlag As Boolean
    Public Property RenameCallbackFlag As Boolean
    Public Property ReturnCount As Long
    Public Property ReturnString As String
    Public Property StartingOffset As Long
    Public Property TestFlag As Boolean
    Public Property UnZIPIndex As Long
    Public Property UnZIPString As String
    Public Property UnZIPStringOffset As Long
    Public Property UnZIPStringSize As Long
    Public Property UnzipSubOptions As UNZIPSUBOPTION
    Public Property UpdateFlag As Boolean
    Public Property UseEncodedBinary As Boolean
    Public Property WaitSeconds As Long
    Public Property zi_attr As Long
    Public Property zi_cMethod As Short
    Public Property zi_cOption As Short
    Public Property zi_cPathType As Short
    Public Property zi_crc_32 As Long
    Public Property zi_cSize As Long
    Public Property zi_cSizeHighPart As Long
    Public Property zi_DateTime As String
    Public Property zi_DateTimeEx As String
    Public Property zi_FileName As String
    Public Property zi_Index As Long
    Public Property zi_oSize As Long
    Public Property zi_oSizeHighPart As Long
    Public Property zi_resv1 As Long
    Public Property zi_resv2 As Long

    Private Function Unzip() As UNZIPRESPONSE
        Dim sZip As String = modZipShared.LocalPath(ZIPFile)
        If Not File.Exists(sZip) Then Return UNZIPRESPONSE.RR_NOZIPFILE
        Dim lstSpecs As List(Of Regex) = modZipShared.SplitList(If(Filespec = "", "*", Filespec)).Select(Function(s) _
            New Regex("^" & Regex.Escape(If(s = "*.*", "*", s).Replace(Path.DirectorySeparatorChar, "/"c)).Replace("\*", "[^/]*").Replace("\?", ".") & "$", RegexOptions.IgnoreCase)).ToList()
        Dim sDestination As String = Path.GetFullPath(modZipShared.LocalPath(Destination))
        Try
            Using oArchive As ZipArchive = System.IO.Compression.ZipFile.OpenRead(sZip)
                Dim lstEntries = oArchive.Entries.Where(Function(en) en.Name <> "" AndAlso lstSpecs.Any(Function(rx) _
                    rx.IsMatch(en.FullName) OrElse (RecurseFlag AndAlso rx.IsMatch(en.Name)))).ToList()
                If lstEntries.Count = 0 Then Return UNZIPRESPONSE.RR_NOFILES
                For i As Integer = 0 To lstEntries.Count - 1
                    Dim sTarget As String = Path.Combine(sDestination, lstEntries(i).FullName.Replace("/"c, Path.DirectorySeparatorChar))
                    If MajorStatusFlag Then
                        Dim bCancel As Integer = 0
                        RaiseEvent UnZipMajorStatus(lstEntries(i).FullName, i * 100 \ lstEntries.Count, bCancel)
                        If bCancel <> 0 Then Return UNZIPRESPONSE.RR_CANCELLED
                    End If
                    If File.Exists(sTarget) AndAlso Not OverwriteFlag Then
                        Dim rc As Integer = MSGRESPONSE.idNo
                        Dim sName As String = sTarget, sTitle As String = "Replace file?"
                        If MessageCallbackFlag Then RaiseEvent UnZipMessageCallback(MSGID.MSGID_OVERWRITE, &H24UI, 0, 0, sName, sTitle, rc)
                        If rc = MSGRESPONSE.idCancel Then Return UNZIPRESPONSE.RR_CANCELLED
                        If rc <> MSGRESPONSE.idOk AndAlso rc <> MSGRESPONSE.idYes Then Continue For
                    End If
                    Directory.CreateDirectory(Path.GetDirectoryName(sTarget))
                    lstEntries(i).ExtractToFile(sTarget, True)
                Next
            End Using
        Catch ex As InvalidDataException
            Return UNZIPRESPONSE.RR_NOZIPFILE
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
            Return UNZIPRESPONSE.RR_FILEWRITE
        End Try
        If MajorStatusFlag Then RaiseEvent UnZipMajorStatus("", 100, 0)
        Return UNZIPRESPONSE.RR_OK
    End Function
End Class
