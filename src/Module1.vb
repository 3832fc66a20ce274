' Holds program-wide state as public module fields: a JSON serializer, ArrayLists for series,
' episode and caption data, path and argument strings, flags, and Win32 menu constants.
Imports System.Web.Script.Serialization

Module Module1

    Public jsonCatalog As New JavaScriptSerializer
    Public SeriesList As New ArrayList
    Public SurlList As New ArrayList
    Public SdescList As New ArrayList
    Public ScountList As New ArrayList
    Public EpisodeList As New ArrayList
    Public EurlList As New ArrayList
    Public EdescList As New ArrayList
    Public CHANNEL As String
    Public URL As String
    Public GENRE As String
    ''' <summary>
    ''' Declared without As, so SUBS and DEBUGS are typed Object and hold a Boolean.
    ''' </summary>
    Public SUBS = False
    Public caption As New ArrayList
    Public sTime As New ArrayList
    Public eTime As New ArrayList
    Public DEBUGS = False
    Public catalogJSON As String
    Public configXML As String
    Public SeriesFlag As Boolean
    Public seriesIDpath As String
    Public rtmpdump As String
    Public args As String
    Public isMP4 As Boolean
    Public isDone As Boolean
    Public ep As String
    Public ctr As Integer

    ''' <summary>
    ''' These are Win32 menu flags and the system-command message value. The trailing &amp; makes
    ''' these literals Long, while WM_SYSCOMMAND is declared Integer.
    ''' </summary>
    Public Const MF_BYPOSITION = &H400&
    Public Const MF_REMOVE = &H1000&
    Public Const WM_SYSCOMMAND As Integer = &H112
    Public Const MF_SEPERATOR = &H800&
    Public Const MF_UNCHECKED = 0
    Public Const MF_CHECKED = 8

End Module
