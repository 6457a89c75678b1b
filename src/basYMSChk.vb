' Warns when the date in LMDate is near. ymsChkFlag decides whether the warning applies in the
' current g_NetMode, and Expiry_Msg counts the days left. A small text file beside the executable
' remembers whether the user chose to hide the dialog. Expiry_Get reads that file as "0" or "1",
' treats other content or a read error as "E", and treats a missing file as "0".
Option Compare Text
Module basYMSChk
    Public Const ExpiryF = "exdmsg.txt"
    Public LCDate As String
    Public LMDate As String
    Public TDDate As String
    ''' <summary>
    ''' The warning window opens LRDays days before LMDate.
    ''' </summary>
    Public Const LRDays = 30
    Public g_ModeFlag As Integer

    Public Function ymsChkFlag() As Boolean
        ymsChkFlag = False
        Select Case g_NetMode
            Case 0
                ' Mode 0 needs a valid LMDate and an R as the tenth serial character, and mode 2
                ' depends on g_ModeFlag; other modes never warn.
                If IsDate(LMDate) And Mid$(Srial_No, 10, 1) = "R" Then ymsChkFlag = True
            Case 2
                If g_ModeFlag = 1 Then ymsChkFlag = True
        End Select
    End Function

    Public Function Expiry_Set(ByVal wSw As String) As Boolean
        Expiry_Set = True

        Try
            ' Overwrites the file with the given flag; on failure it shows the exception and
            ' returns False.
            Dim sr As New System.IO.StreamWriter(Application.StartupPath & "\" & ExpiryF, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
            sr.Write(wSw)
            sr.Close()
        Catch ex As Exception
            Expiry_Set = False
            MessageBox.Show("例外が発生しました。" & vbCrLf & ex.Message, "エラー(Expiry_Set)", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Public Function Expiry_Get() As String
        Dim wExpi As String

        If Dir(Application.StartupPath & "\" & ExpiryF) <> "" Then
            Expiry_Get = ""
            Try
                Dim fr As New System.IO.StreamReader(Application.StartupPath & "\" & ExpiryF, System.Text.Encoding.GetEncoding("Shift-JIS"))
                wExpi = fr.ReadLine
                fr.Close()

                Select Case wExpi
                    Case "0", "1"
                        Expiry_Get = wExpi
                    Case Else
                        Expiry_Get = "E"
                End Select
            Catch ex As Exception
                Expiry_Get = "E"
            End Try
        Else
            Expiry_Get = "0"
        End If
    End Function

    Public Function Expiry_Kill() As Boolean
        If Dir(Application.StartupPath & "\" & ExpiryF) <> "" Then
            Try
                Kill(Application.StartupPath & "\" & ExpiryF)
                Expiry_Kill = True
            Catch ex As Exception
                Expiry_Kill = False
            End Try
        Else
            Expiry_Kill = False
        End If
    End Function

    Public Sub Expiry_Msg(ByVal wOwner As System.Windows.Forms.Form)
        Dim wRDays As Integer

        If ymsChkFlag() Then
            ' Nothing happens unless TDDate is non-empty.
            If TDDate <> "" Then
                ' The count includes LMDate itself: on LMDate it is 1, and on the next day it is
                ' 0, which still passes the >= 0 test.
                wRDays = DateDiff(DateInterval.Day, Today, DateValue(LMDate)) + 1
                If wRDays >= 0 Then
                    If wRDays < LRDays Then
                        Dim wExpi As String = Expiry_Get()
                        ' A stored "1" suppresses the dialog. Otherwise a corrupt file is deleted,
                        ' the checkbox choice is saved, and a failed save removes the file so it
                        ' reads as "0" next time.
                        If wExpi <> "1" Then
                            If wExpi = "E" Then Expiry_Kill()
                            FrmExpiry.ShowDialog(wOwner, LMDate, wRDays, "0")
                            If FrmExpiry.ChkView.CheckState = CheckState.Checked Then
                                wExpi = "1"
                            Else
                                wExpi = "0"
                            End If
                            If Expiry_Set(wExpi) = False Then
                                Expiry_Kill()
                            End If
                        End If
                    Else
                        ' Outside the window the file is removed, so the saved choice resets
                        ' before the next window.
                        Expiry_Kill()
                    End If
                End If
            End If
        End If
    End Sub
End Module
