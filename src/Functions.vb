Option Compare Text

Module Functions
    ''' <summary>
    ''' Day comes before month and the year is two digits, so this output cannot be told apart from
    ''' a month-first string by its shape alone.
    ''' </summary>
    Public Function FormatDateTime(ByRef dta)
        ' The / and : in these patterns become the current culture's separators.
        Return Format(dta, "dd/MM/yy HH:mm:ss")
    End Function
    Public Function FormatDate(ByRef dta)
        Return Format(dta, "dd/MM/yy")
    End Function
    Public Function FormatTime(ByRef tme)
        Return Format(tme, "HH:mm:ss")
    End Function
    Public Function CallURL(ByRef URL As String, Optional ByRef Params As String = "") As String
        Dim strResponse As String
        Dim FinalURL As String
        If Params <> "" Then
            FinalURL = "?" & Params
        Else
            FinalURL = ""
        End If
        Try
            Using webC = New System.Net.WebClient()
                strResponse = webC.DownloadString("http://www." & URL & FinalURL)
            End Using
        Catch ex As Exception
            ' Any exception from the download, such as a failed connection or an HTTP error
            ' status, becomes the text "False" and is not raised.
            strResponse = "False"
        End Try
        CallURL = strResponse
    End Function
    Public Function TimeString(ByRef Seconds As Integer) As String
        Dim HH As Integer
        Dim MM As Integer
        Dim SS As Integer

        ' Int floors each part, so 3725 seconds gives 1, 2 and 5, shown as "01:02:05". More than
        ' 99 hours prints all of the digits.
        HH = Int(Seconds / 3600)
        MM = Int(Seconds / 60) - HH * 60
        SS = Int(Seconds Mod 60)
        If SS = 60 Then
            MM = MM + 1
            SS = 0
        End If
        If MM = 60 Then
            MM = 0
            HH = HH + 1
        End If

        ' Each part is padded to at least two digits with "00".
        TimeString = Format(HH, "00") & ":" & Format(MM, "00") & ":" & Format(SS, "00")

    End Function
    ''' <summary>
    ''' Both branches give "0.00", so the result is that text whatever the arguments.
    ''' </summary>
    Public Function taskPerMinute(ByRef tasks As Integer, ByRef minutes As Integer) As String
        Dim Final As String
        If minutes > 0 Then
            Final = "0.00"
        Else
            Final = "0.00"
        End If
        Return Final
    End Function
End Module
