' Builds the help-document links and finds the program that opens a file. Set_HelpName turns
' WTN_PATH into file URLs for two PDFs and fills HlpNm with page links into the first one.
' FindExecutableFile asks the Windows shell which program opens a given file. Set_HelpName needs
' WTN_PATH already set, and HlpNm is empty until it runs.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices

Module Msg_List
    Public HlpPathM As String
    Public HlpPathN As String
    Public HlpNm(,) As String
    Public Function FindExecutableFile(ByVal fileName As String) As String
        Dim sb As New System.Text.StringBuilder(255)
        ' The shell call reports success with a value above 32; any other result yields an empty
        ' string.
        If FindExecutable(fileName, Nothing, sb) <= 32 Then
            Return String.Empty
        Else
            Return sb.ToString()
        End If
    End Function

    Public HlpEXE As String
    Public Sub Set_HelpName()
        Dim i As Integer

        ' Twelve rows by four columns; cells not assigned below stay Nothing.
        ReDim HlpNm(11, 3)
        HlpPathM = "file:///" & Replace(WTN_PATH, "\", "/").TrimStart("/"c) & "/操作説明.pdf"
        HlpPathN = "file:///" & Replace(WTN_PATH, "\", "/").TrimStart("/"c) & "/商品概説.pdf"

        HlpPathM = HlpPathM.Replace(" ", "%20")
        HlpPathN = HlpPathN.Replace(" ", "%20")

        ChDrive(WTN_PATH)
        ChDir(WTN_PATH)

        i = 0
        ' Each cell appends a #page= fragment so the viewer opens the PDF at that page.
        HlpNm(i, 0) = HlpPathM & "#page=20"
        HlpNm(i, 1) = HlpPathM & "#page=23"
        HlpNm(i, 2) = HlpPathM & "#page=24"
        HlpNm(i, 3) = HlpPathM & "#page=25"

        i = 1
        HlpNm(i, 0) = HlpPathM & "#page=26"
        HlpNm(i, 1) = HlpPathM & "#page=28"
        HlpNm(i, 2) = HlpPathM & "#page=31"
        HlpNm(i, 3) = HlpPathM & "#page=39"

        i = 2
        HlpNm(i, 0) = HlpPathM & "#page=41"

        i = 3
        HlpNm(i, 0) = HlpPathM & "#page=49"
        HlpNm(i, 1) = HlpPathM & "#page=51"
        HlpNm(i, 2) = HlpPathM & "#page=53"

        i = 4
        HlpNm(i, 0) = HlpPathM & "#page=54"
        HlpNm(i, 1) = HlpPathM & "#page=56"

        i = 5
        HlpNm(i, 0) = HlpPathM & "#page=58"
        HlpNm(i, 1) = HlpPathM & "#page=58"
        HlpNm(i, 2) = HlpPathM & "#page=61"
        HlpNm(i, 3) = HlpPathM & "#page=64"

        i = 6
        HlpNm(i, 0) = HlpPathM & "#page=67"

        i = 7
        HlpNm(i, 0) = HlpPathM & "#page=69"
        HlpNm(i, 1) = HlpPathM & "#page=73"
        HlpNm(i, 2) = HlpPathM & "#page=75"

        i = 8
        HlpNm(i, 0) = HlpPathM & "#page=80"

        i = 9
        HlpNm(i, 0) = HlpPathM & "#page=82"

        i = 10
        HlpNm(i, 0) = HlpPathM & "#page=83"

        i = 11
        HlpNm(i, 0) = HlpPathM & "#page=78"


    End Sub

End Module
