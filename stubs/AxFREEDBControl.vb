' Stand-in for the uFREEDB ActiveX control (freedb.org look-ups and the CD drives), which has no
' COM host under Mono. The drives are the files <letter>.toc in the folder FREEDB_DRIVES, each
' holding the disc's table of contents as a freedb query states it: track count, frame offsets,
' length in seconds. The freedb service is the folder FREEDB_DATA in freedb's own database layout:
' <category>/<discid> files in xmcd format.
Imports System.ComponentModel
Imports System.IO

Namespace Global.AxFREEDBControl

    Public Class __uFREEDB_ProtocolErrorEvent
        Public message As String

        Public Sub New(ByVal message As String)
            Me.message = message
        End Sub
    End Class

    Public Class AxuFREEDB
        Inherits Control
        Implements ISupportInitialize

        Public Event ProtocolError(ByVal sender As Object, ByVal e As __uFREEDB_ProtocolErrorEvent)

        Public Property OcxState As AxHost.State

        ''' <summary>The address of the entry that the last look-up found, "" when none.</summary>
        Public Property MediaURL As String = ""

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Shared Function Folder(ByVal name As String) As String
            Return If(Environment.GetEnvironmentVariable(name), "")
        End Function

        ''' <summary>Each drive as its letter followed by "|", in letter order.</summary>
        Public Function GetCdRoms() As String
            Dim drives As String = ""
            If Directory.Exists(Folder("FREEDB_DRIVES")) Then
                For Each toc As String In Directory.GetFiles(Folder("FREEDB_DRIVES"), "*.toc").OrderBy(Function(f) f.ToUpper())
                    drives &= Path.GetFileNameWithoutExtension(toc).ToUpper() & "|"
                Next
            End If
            Return drives
        End Function

        ''' <summary>The table of contents of the disc in the drive, "" when it holds none.</summary>
        Public Function GetMediaTOC(ByVal drive As String) As String
            Dim toc As String = Path.Combine(Folder("FREEDB_DRIVES"), drive.TrimEnd(":"c) & ".toc")
            If Not File.Exists(toc) Then Return ""
            Return File.ReadAllText(toc).Trim()
        End Function

        ''' <summary>The length in seconds of each gap between the frame offsets.</summary>
        Public Function get_CalTracklength(ByVal offsets As String) As String
            Dim frames() As String = offsets.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim lengths As New List(Of String)
            For i As Integer = 1 To frames.Length - 1
                lengths.Add(CStr((CLng(frames(i)) - CLng(frames(i - 1))) \ 75))
            Next
            Return String.Join(" ", lengths)
        End Function

        Public Function SecondsToTimeString(ByVal seconds As Object) As String
            Dim total As Long = CLng(Val(seconds))
            Return (total \ 60) & ":" & (total Mod 60).ToString("00")
        End Function

        ''' <summary>
        ''' Looks the disc up by its table of contents and returns the number of entries found.
        ''' </summary>
        Public Function LookupMediaByToc(ByVal toc As String) As Integer
            MediaURL = ""
            Dim values() As String = toc.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim tracks As Integer
            If values.Length < 3 OrElse Not Integer.TryParse(values(0), tracks) OrElse values.Length <> tracks + 2 Then
                Return Failed("Ungültiges Inhaltsverzeichnis der CD: """ & toc & """")
            End If
            If Not Directory.Exists(Folder("FREEDB_DATA")) Then
                Return Failed("freedb ist nicht erreichbar: " & Folder("FREEDB_DATA"))
            End If
            Dim discid As String = DiscIdOf(values).ToString("x8")
            Dim found As New List(Of String)
            For Each category As String In Directory.GetDirectories(Folder("FREEDB_DATA"))
                If File.Exists(Path.Combine(category, discid)) Then found.Add(Path.Combine(category, discid))
            Next
            If found.Count = 0 Then Return Failed("Kein Eintrag für die CD " & discid & " gefunden.")
            MediaURL = New Uri(found(0)).AbsoluteUri
            Return found.Count
        End Function

        ''' <summary>freedb's disc id: digit sums of the track starts, playing time, track count.</summary>
        Private Shared Function DiscIdOf(ByVal values() As String) As UInteger
            Dim tracks As Integer = CInt(values(0))
            Dim sum As Long = 0
            For i As Integer = 1 To tracks
                Dim seconds As Long = CLng(values(i)) \ 75
                Do While seconds > 0
                    sum += seconds Mod 10
                    seconds \= 10
                Loop
            Next
            Dim playing As Long = CLng(values(tracks + 1)) - CLng(values(1)) \ 75
            Return CUInt(((sum Mod 255) << 24) Or (playing << 8) Or tracks)
        End Function

        ''' <summary>Raises ProtocolError on the control's own thread, as a COM control does.</summary>
        Private Function Failed(ByVal message As String) As Integer
            Dim e As New __uFREEDB_ProtocolErrorEvent(message)
            If InvokeRequired Then
                BeginInvoke(New Action(Sub() RaiseEvent ProtocolError(Me, e)))
            Else
                RaiseEvent ProtocolError(Me, e)
            End If
            Return 0
        End Function
    End Class
End Namespace
