' Stand-in for the CDZipNET zip component (a commercial zip library, not served by a registry here),
' as frmBackup and the backup it starts use it: setting ActionDZ = DZ_ACTION_ADD zips ItemList into
' ZIPFile for real through System.IO.Compression, in the calling thread, raising ZipMajorStatus per
' item (when MajorStatusFlag) and ZipMessageCallback for an item it cannot read (when
' MessageCallbackFlag), then sets ErrorCode. The other properties the Designer sets are kept only.
Imports System.ComponentModel
Imports System.IO
Imports System.IO.Compression

''' <summary>Answers to a message callback (the Windows message box results).</summary>
Public Enum MSGRESPONSE
    idOk = 1
    idCancel = 2
    idAbort = 3
    idRetry = 4
    idIgnore = 5
    idYes = 6
    idNo = 7
End Enum

Public Class CDZipNET
    Inherits Component

    Public Enum DZACTION
        DZ_ACTION_NoAction = 0
        ''' <summary>Adds the items of ItemList to a new ZIPFile.</summary>
        DZ_ACTION_ADD = 1
    End Enum

    Public Enum ZIPRESPONSE
        ZR_OK = 0
        ''' <summary>No item of ItemList was found.</summary>
        ZR_NOFILES = 1
        ''' <summary>The zip file could not be written.</summary>
        ZR_FILEWRITE = 2
        ''' <summary>A callback answered cancel.</summary>
        ZR_CANCELLED = 3
    End Enum

    Public Enum MULTIVOLCONTROL
        DZMV_Default = 0
    End Enum

    Public Enum ZIPSUBOPTION
        ZS_NoSubOptions = 0
    End Enum

    Public Enum MSGID
        ''' <summary>An item could not be read: lpsz1 names it, lpsz2 the reason; idOk/idIgnore skip it, else the run stops.</summary>
        MSGID_ERROR = 1
    End Enum

    Public Event ZipMajorStatus(ByVal ItemName As String, ByVal Percent As Integer, ByRef bCancel As Integer)
    Public Event ZipMessageCallback(ByVal MsgID As MSGID, ByVal mbType As UInteger, ByVal p1 As Integer, ByVal p2 As Integer, ByRef lpsz1 As String, ByRef lpsz2 As String, ByRef rc As Integer)

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As IContainer)
        container.Add(Me)
    End Sub

    Private eAction As DZACTION

    ''' <summary>Setting an action runs it at once.</summary>
    Public Property ActionDZ As DZACTION
        Get
            Return eAction
        End Get
        Set(ByVal value As DZACTION)
            eAction = value
            If value = DZACTION.DZ_ACTION_ADD Then ErrorCode = Zip()
        End Set
    End Property

    Public Property ErrorCode As ZIPRESPONSE
    Public Property ZIPFile As String = ""
    ''' <summary>Files or wildcard specs, separated by spaces; a name with spaces in double quotes.</summary>
    Public Property ItemList As String = ""
    ''' <summary>Wildcard specs take files of the subfolders too.</summary>
    Public Property RecurseFlag As Boolean
    ''' <summary>Entries keep their file name only, not the path under the spec's folder.</summary>
    Public Property NoDirectoryNamesFlag As Boolean
    ''' <summary>0 stores, 1 to 3 compress fastest, above that best.</summary>
    Public Property CompressionFactor As Integer = 5
    Public Property MajorStatusFlag As Boolean
    Public Property MessageCallbackFlag As Boolean

    Public Property AddCommentFlag As Boolean
    Public Property AfterDateFlag As Boolean
    Public Property AllQuiet As Boolean
    Public Property BackgroundProcessFlag As Boolean
    Public Property Comment As String
    Public Property ConvertLFToCRLFFlag As Boolean
    Public Property [Date] As String
    Public Property DeleteOriginalFlag As Boolean
    Public Property DiagnosticFlag As Boolean
    Public Property DontCompressTheseSuffixesFlag As Boolean
    Public Property DosifyFlag As Boolean
    Public Property EncryptCode As String
    Public Property EncryptFlag As Boolean
    Public Property ExcludeFollowing As String
    Public Property ExcludeFollowingFlag As Boolean
    Public Property ExtProgTitle As String
    Public Property FileSizeArray As Object
    Public Property FixFlag As Boolean
    Public Property FixHarderFlag As Boolean
    Public Property GrowExistingFlag As Boolean
    Public Property IncludeFollowing As String
    Public Property IncludeOnlyFollowingFlag As Boolean
    Public Property IncludeSysandHiddenFlag As Boolean
    Public Property IncludeVolumeFlag As Boolean
    Public Property LargeZIPFilesFlag As Boolean
    Public Property MemoryBlock As Object
    Public Property MemoryBlockSize As Long
    Public Property MinorStatusFlag As Boolean
    Public Property MultiVolumeControl As MULTIVOLCONTROL
    Public Property NoDirectoryEntriesFlag As Boolean
    Public Property OldAsLatestFlag As Boolean
    Public Property PathForTempFlag As Boolean
    Public Property QuietFlag As Boolean
    Public Property RenameCallbackFlag As Boolean
    Public Property StoreSuffixes As String
    Public Property TempPath As String
    Public Property UseEncodedBinary As Boolean
    Public Property WaitSeconds As Long
    Public Property ZIPString As String
    Public Property ZipSubOptions As ZIPSUBOPTION

    Private Function Zip() As ZIPRESPONSE
        ' Each file with the entry name it gets.
        Dim lstFiles As New List(Of KeyValuePair(Of String, String))
        For Each sItem As String In modZipShared.SplitList(ItemList)
            Dim sFolder As String = Path.GetDirectoryName(Path.GetFullPath(sItem))
            Dim sSpec As String = Path.GetFileName(sItem)
            If Not Directory.Exists(sFolder) Then Continue For
            For Each sFile As String In Directory.GetFiles(sFolder, sSpec, If(RecurseFlag AndAlso sSpec.IndexOfAny({"*"c, "?"c}) >= 0, SearchOption.AllDirectories, SearchOption.TopDirectoryOnly))
                Dim sEntry As String = If(NoDirectoryNamesFlag, Path.GetFileName(sFile), sFile.Substring(sFolder.Length).TrimStart(Path.DirectorySeparatorChar))
                lstFiles.Add(New KeyValuePair(Of String, String)(sFile, sEntry.Replace(Path.DirectorySeparatorChar, "/"c)))
            Next
        Next
        If lstFiles.Count = 0 Then Return ZIPRESPONSE.ZR_NOFILES

        Dim eLevel As CompressionLevel = If(CompressionFactor <= 0, CompressionLevel.NoCompression, If(CompressionFactor <= 3, CompressionLevel.Fastest, CompressionLevel.Optimal))
        Dim sZip As String = modZipShared.LocalPath(ZIPFile)
        Try
            If File.Exists(sZip) Then File.Delete(sZip)
            Using oArchive As ZipArchive = System.IO.Compression.ZipFile.Open(sZip, ZipArchiveMode.Create)
                For i As Integer = 0 To lstFiles.Count - 1
                    If MajorStatusFlag Then
                        Dim bCancel As Integer = 0
                        RaiseEvent ZipMajorStatus(lstFiles(i).Key, i * 100 \ lstFiles.Count, bCancel)
                        If bCancel <> 0 Then Return ZIPRESPONSE.ZR_CANCELLED
                    End If
                    Try
                        oArchive.CreateEntryFromFile(lstFiles(i).Key, lstFiles(i).Value, eLevel)
                    Catch ex As IOException
                        Dim rc As Integer = MSGRESPONSE.idCancel
                        Dim sName As String = lstFiles(i).Key, sReason As String = ex.Message
                        If MessageCallbackFlag Then RaiseEvent ZipMessageCallback(MSGID.MSGID_ERROR, 0UI, 0, 0, sName, sReason, rc)
                        If rc <> MSGRESPONSE.idOk AndAlso rc <> MSGRESPONSE.idIgnore Then Return ZIPRESPONSE.ZR_CANCELLED
                    End Try
                Next
            End Using
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
            Return ZIPRESPONSE.ZR_FILEWRITE
        End Try
        If MajorStatusFlag Then RaiseEvent ZipMajorStatus("", 100, 0)
        Return ZIPRESPONSE.ZR_OK
    End Function
End Class

Friend Module modZipShared
    ''' <summary>The path with its surrounding quotes dropped and its backslashes made the system's separator.</summary>
    Public Function LocalPath(ByVal sPath As String) As String
        Return sPath.Trim.Trim(""""c).Replace("\"c, Path.DirectorySeparatorChar)
    End Function

    ''' <summary>The items of a space separated list, where double quotes keep an item with spaces whole.</summary>
    Public Function SplitList(ByVal sList As String) As List(Of String)
        Dim lst As New List(Of String)
        For Each m As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(If(sList, ""), """([^""]*)""|(\S+)")
            lst.Add(LocalPath(m.Value))
        Next
        Return lst
    End Function
End Module
