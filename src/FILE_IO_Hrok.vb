''' <summary>
''' Reads fixed-width, Shift-JIS text records into a Hroks_Data structure, appends further records
''' from a .hos file, and writes selected records back out in that .hos layout, with padding helpers
''' that build the columns. The parameterless-style wrappers pass the shared WTN.Hrs (and WTN.HOS),
''' so all loads fill the same arrays, indexed from 1 up to Hrs.count. The base HROKS.DAT load
''' should come first, because the .hos loader appends after the current Hrs.count and the saver
''' copies only appended rows (dsw = 1).
''' </summary>
Module FILE_IO_Hrok

    Public Sub Get_Hroks_Data(ByVal Hroks_List As CheckedListBox)
        Get_Hroks_Data_(Hroks_List, WTN.Hrs)
    End Sub
    Public Sub Get_Hroks_Data_(ByVal Hroks_List As CheckedListBox, ByRef Hrs As Hroks_Data)
        Dim i As Integer
        Dim data_path As String
        Dim line As String

        ChDrive(WTN_PATH)
        ChDir(WTN_PATH)

        data_path = WTN_PATH & "\" & "HROKS.DAT"

        Using sr As New IO.StreamReader(data_path, System.Text.Encoding.GetEncoding("Shift-JIS"))
            line = sr.ReadLine()
            line = sr.ReadLine()
            Hrs.count = Val(line)
            line = sr.ReadLine()
            For i = 1 To Hrs.count
                line = sr.ReadLine()
                ' Seven-character columns start at 5, 12, 19, 26, 33, 40 and 47 (Mid is 1-based),
                ' so columns 1-4 are ignored; a short line yields empty text and Val turns it into
                ' 0. Hrs.Init is not called here, so slots above the new count keep earlier
                ' values.
                Hrs.dt(0, i) = Val(Mid(line, 5, 7))
                Hrs.dt(1, i) = Val(Mid(line, 12, 7))
                Hrs.dt(2, i) = Val(Mid(line, 19, 7))
                Hrs.dt(3, i) = Val(Mid(line, 26, 7))
                Hrs.ii(i) = Val(Mid(line, 33, 7))
                Hrs.ZZ(i) = Val(Mid(line, 40, 7))
                Hrs.fg(i) = Val(Mid(line, 47, 7))
            Next i

            sr.Close()
        End Using

    End Sub
    Public Sub Get_Hroks_Data2(ByVal cPath As String)
        Call Get_Hroks_Data2_(cPath, WTN.Hrs)
    End Sub
    Public Sub Get_Hroks_Data2_(ByVal cPath As String, ByRef Hrs As Hroks_Data)
        Dim i, j As Integer
        Dim data_path As String
        Dim line As String
        Dim str1 As String
        Dim str9 As String

        ChDrive(WTN_PATH)
        ChDir(WTN_PATH)
        Hrs.Init()

        ' The current drive and directory still follow WTN_PATH, but the file itself is read from
        ' cPath.
        data_path = cPath & "\" & "HROKS.DAT"  '工事によって　Paht 取る

        Using sr As New IO.StreamReader(data_path, System.Text.Encoding.GetEncoding("Shift-JIS"))
            line = sr.ReadLine()
            line = sr.ReadLine()
            Hrs.count = Val(line)
            line = sr.ReadLine()
            For i = 1 To Hrs.count
                line = sr.ReadLine()
                Hrs.dt(0, i) = Val(Mid(line, 5, 7))
                Hrs.dt(1, i) = Val(Mid(line, 12, 7))
                Hrs.dt(2, i) = Val(Mid(line, 19, 7))
                Hrs.dt(3, i) = Val(Mid(line, 26, 7))
                Hrs.ii(i) = Val(Mid(line, 33, 7))
                Hrs.ZZ(i) = Val(Mid(line, 40, 7))
                Hrs.fg(i) = Val(Mid(line, 47, 7))
                ' dsw = 0 marks rows from the base file and no records their load position;
                ' SaveApdHaraOKS_ writes only rows with dsw = 1.
                Hrs.dsw(i) = 0
                Hrs.no(i) = i

                str1 = ""
                For j = 0 To 3
                    ' Each value is formatted with one decimal, e.g. 12.345 gives "12.3", before
                    ' being passed to addspace.
                    Call addspace(Format(Hrs.dt(j, i), "0.0"), 10, 2, str9)
                    str1 += str9
                Next j

                Call addspace(Format(Hrs.ii(i), "0.0"), 10, 2, str9)
                str1 += str9
                Call addspace(Format(Hrs.ZZ(i), "0.0"), 10, 2, str9)
                str1 += str9
                Call addspace("溝形鋼", 13, 2, str9)
                str1 += str9

            Next i

            sr.Close()
        End Using

    End Sub
    Public Sub Get_AddHaraOKS_Data(ByVal DPath As String, ByVal DFile As String)
        Call Get_AddHaraOKS_Data_(DPath, DFile, WTN.Hrs)
    End Sub
    Public Sub Get_AddHaraOKS_Data_(ByVal DPath As String, ByVal DFile As String, ByRef Hrs As Hroks_Data)
        Dim i As Integer
        Dim data_path As String
        Dim line As String
        Dim com_count As Integer

        'OPEN DATA
        data_path = DPath & DFile & ".hos"

        ' DPath and DFile are joined with no separator, so DPath must already end with one.
        Using sr As New IO.StreamReader(data_path, System.Text.Encoding.GetEncoding("Shift-JIS"))
            line = sr.ReadLine()
            line = sr.ReadLine()
            com_count = Val(line)

            line = sr.ReadLine()
            ' Records go after the existing rows: with Hrs.count = 5 and com_count = 3 they land
            ' in slots 6, 7 and 8.
            For i = 1 To com_count
                line = sr.ReadLine()
                Hrs.count = Hrs.count + 1

                ' The layout matches the writer: name in 1-32, then 11-wide fields at 33, 44, 55
                ' and 77; the stored dsw field at 66-76 is skipped and dsw is forced to 1.
                Hrs.nm(Hrs.count) = Trim(Mid(line, 1, 32))
                Hrs.ii(Hrs.count) = Val(Mid(line, 33, 11))
                Hrs.ZZ(Hrs.count) = Val(Mid(line, 44, 11))
                Hrs.fg(Hrs.count) = Val(Mid(line, 55, 11))
                Hrs.no(Hrs.count) = Val(Mid(line, 77, 11))
                Hrs.dsw(Hrs.count) = 1
            Next i

            sr.Close()
        End Using

    End Sub
    '原JIS/////////////////////////////////////////////////////////////////////////////////
    Public Sub SaveApdHaraOKS(ByVal fname As String)
        Call SaveApdHaraOKS_(fname, WTN.Hrs, WTN.HOS)
    End Sub
    Public Sub SaveApdHaraOKS_(ByVal fname As String, ByRef Hrs As Hroks_Data, ByRef HOS As Hroks_Data)
        Dim i As Integer
        Dim line As String
        Const com_head As String = "名称                          I (m4)    Z (m3)     Flag     既存SW         No          "

        ' HOS is filled from index 0, unlike the 1-based Hrs, and its count ends equal to the
        ' number of rows copied.
        HOS.count = 0
        For i = 1 To Hrs.count
            If (Hrs.dsw(i) = 1 And Hrs.no(i) > 0) Then
                HOS.no(HOS.count) = Hrs.no(i)
                HOS.nm(HOS.count) = Hrs.nm(i)
                HOS.ii(HOS.count) = Hrs.ii(i)
                HOS.ZZ(HOS.count) = Hrs.ZZ(i)
                HOS.fg(HOS.count) = Hrs.fg(i)
                HOS.dsw(HOS.count) = Hrs.dsw(i)
                HOS.count = HOS.count + 1
            End If
        Next i

        '090725///////////////////////////////////////////////////////////////////Try
        Try
            Using sw1 As New System.IO.StreamWriter(fname, False, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' The header repeats the shape the reader expects: a tag line, the count, then a
                ' heading line, with the reader skipping the first and third.
                line = "<2.00>"
                sw1.WriteLine(line)
                line = HOS.count
                sw1.WriteLine(line)
                line = com_head
                sw1.WriteLine(line)

                For i = 0 To HOS.count - 1
                    ' Values are rounded by the formats, e.g. 1234.6 with "####0" becomes "1235",
                    ' then left-aligned in 11 columns.
                    line = StrR(HOS.nm(i), 32) _
                         & ValToStrR(HOS.ii(i), "####0", 11) _
                         & ValToStrR(HOS.ZZ(i), "####0", 11) _
                         & ValToStrR(HOS.fg(i), "0", 11) _
                         & ValToStrR(HOS.dsw(i), "0", 11) _
                         & ValToStrR(HOS.no(i), "#0", 11)
                    sw1.WriteLine(line)

                Next i
                sw1.Close()
            End Using
        Catch ex As Exception

        End Try
        '090725///////////////////////////////////////////////////////////////////Try

    End Sub
    ''' <summary>
    ''' Right-aligns by padding on the left; i must be at least the formatted length, since Space
    ''' raises an error for a negative count and nothing is truncated.
    ''' </summary>
    Public Function ValToStrL(ByVal X As Object, ByVal fx As String, ByVal i As Integer)
        ValToStrL = Format(X, fx)
        ValToStrL = Space(i - Len(ValToStrL)) + ValToStrL
        Return ValToStrL
    End Function
    ''' <summary>
    ''' Left-aligns by padding on the right, e.g. "7" in width 11 becomes "7" followed by ten
    ''' spaces.
    ''' </summary>
    Public Function ValToStrR(ByVal X As Object, ByVal fx As String, ByVal i As Integer)
        ValToStrR = Format(X, fx)
        ValToStrR = ValToStrR + Space(i - Len(ValToStrR))
        Return ValToStrR
    End Function
    ''' <summary>
    ''' Pads text on the left to width i, with the same length requirement.
    ''' </summary>
    Public Function StrL(ByVal X As String, ByVal i As Integer)
        StrL = X
        StrL = Space(i - Len(StrL)) + StrL
        Return StrL
    End Function
    ''' <summary>
    ''' Pads text on the right to width i, with the same length requirement.
    ''' </summary>
    Public Function StrR(ByVal X As String, ByVal i As Integer)
        StrR = X
        StrR = StrR + Space(i - Len(StrR))
        Return StrR
    End Function

End Module
