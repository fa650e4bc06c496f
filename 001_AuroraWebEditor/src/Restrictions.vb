Module Restrictions
    Public Const KeySeed As String = "picColourSel"
    Public Const KeyFactor As Short = 76
    ''' <summary>
    ''' Advances a usage counter stored as a hex string in the "EStart" setting, creating it first
    ''' if it is missing.
    ''' </summary>
    Sub AddRes()
        Dim UsageCount As String
        Dim IntU, RC As Integer
        UsageCount = GetSetting("Aurora Web Editor", "Settings", "EStart", "")
        If UsageCount = "" Then
            Dim StartU As String
            StartU = Hex(30)
            SaveSetting("Aurora Web Editor", "Settings", "EStart", StartU)
        End If
        UsageCount = GetSetting("Aurora Web Editor", "Settings", "EStart", "")
        If UsageCount = "" Then
            If GetSetting("Aurora Web Editor", "Settings", "EStart", "") = "" Then
                SaveSetting("Aurora Web Editor", "Settings", "EStart", Hex(20))
            End If
            UsageCount = GetSetting("Aurora Web Editor", "Settings", "EStart", "")
        End If
        ' A null character anywhere in the value drops its last character, on the assumption that
        ' the null is trailing.
        If InStr(1, UsageCount, vbNullChar) >= 1 Then
            UsageCount = Mid(UsageCount, 1, Len(UsageCount) - 1)
        End If
        ' Maps the hex text back to a number from 1 to 30; any other value leaves IntU at 0, so
        ' Hex(1) is written next.
        For RC = 1 To 30
            Dim A As String
            A = Hex(RC)
            If A = UsageCount Then
                IntU = RC
                Exit For
            End If
        Next
        ' "-1" never matches the loop, so returning here leaves the counter frozen at that value.
        If UsageCount = "-1" Then Exit Sub
        Dim IntRC As String
        IntRC = IntU + 1
        ' Example: "1A" is 26, so "1B" is saved.
        SaveSetting("Aurora Web Editor", "Settings", "EStart", Hex(CInt(IntRC)))
    End Sub
    Function CheckCode _
        (ByRef UN As String, ByRef RN As String) _
        As Boolean
        Dim UNum As String
        Dim IntVal, Index, Sum As Integer
        Dim ReulstVal, FinalVal, TempVal As String
        Dim UN2 As Short
        ' Errors such as an empty name skip the failing statement silently rather than raising.
        On Error Resume Next
        UN2 = Len(UN)
        ' These two values use the name before padding: the middle character code plus the last,
        ' and the first character code times KeyFactor.
        IntVal = Asc(Mid(UN, CInt(UN2 / 2), 1)) + Asc(Mid(UN, UN2, 1))
        ReulstVal = Asc(Mid(UN, 1, 1)) * KeyFactor
        ' Only the first 30 characters of a long name count; shorter names are padded to 30 in
        ' place, which also changes the caller's variable because UN is ByRef.
        If UN2 > 30 Then
            UN2 = 30
        Else
            UN = UN & Mid("ydwjutervykmiomnusoybhtedwqoui", 1, 30 - Len(UN))
        End If
        For Index = 1 To UN2
            ' CInt rounds the running total after each character's code is divided by its
            ' position.
            Sum = CInt(Sum + (Asc(Mid(UN, Index, 1)) / Index))
        Next
        TempVal = IntVal
        FinalVal = ReulstVal
        UNum = Sum
        ' Each part is padded then cut to four digits: a Sum of 123 becomes "1236".
        TempVal = Mid(TempVal & "3927", 1, 4)
        FinalVal = Mid(FinalVal & "7965", 1, 4)
        UNum = Mid(UNum & "6865", 1, 4)
        Dim Hej As String
        Hej = Int(Asc(Mid(KeySeed, 6, 1)) + Int(Asc(Mid(UN, 4, 1))) + Int(4581))
        Hej = Hej & UNum & TempVal & FinalVal
        ' Joins the digits as four dash-separated groups of four to compare against RN.
        Hej = Mid(Hej, 1, 4) & "-" & Mid(Hej, 5, 4) & "-" & Mid(Hej, 9, 4) & "-" & Mid(Hej, 13, 4)
        If RN = Hej Then
            CheckCode = True
            Exit Function
        Else
            CheckCode = False
            Exit Function
        End If
    End Function
    ''' <summary>
    ''' False unless the stored name and code pass CheckCode.
    ''' </summary>
    Function RegUser() As Boolean
        Dim UN, RC, SN, US As String
        US = "Usr"
        RC = "Rno"
        SN = "RegInfo"
        UN = GetSetting("Aurora Web Editor", SN, US, "")
        RC = GetSetting("Aurora Web Editor", SN, RC, "")
        If CheckCode(UN, RC) Then
            RegUser = True
        End If
    End Function
    Sub Rec(ByRef UN, ByRef RC)
        Dim US, RCD, SN As String
        SN = "RegInfo"
        US = "Usr"
        RCD = "Rno"
        SaveSetting("Aurora Web Editor", SN, US, UN)
        SaveSetting("Aurora Web Editor", SN, RCD, RC)
    End Sub
    Function ReturnUser() As String
        Dim US, RCD, SN, UN As String
        SN = "RegInfo"
        US = "Usr"
        RCD = "Rno"
        UN = GetSetting("Aurora Web Editor", SN, US, "")
        ReturnUser = UN
    End Function
    Function ReturnRegCode() As String
        Dim US, RCD, SN, UN As String
        SN = "RegInfo"
        US = "Usr"
        RCD = "Rno"
        UN = GetSetting("Aurora Web Editor", SN, RCD, "")
        ReturnRegCode = UN
    End Function
    Function ax(ByVal Un As String, ByVal Reg As String) As Boolean
        If CheckCode(Un, Reg) Then
            ax = True
        Else
            ax = False
        End If
    End Function
    Function TrialValid() As Integer
        Dim AppActivate As Date
        ' Records the current time on first call, in the same key the counter uses.
        If GetSetting("Aurora Web Editor", "Settings", "EStart", "") = "" Then SaveSetting("Aurora Web Editor", "Settings", "EStart", CStr(Now))
        AppActivate = GetSetting("Aurora Web Editor", "Settings", "EStart", "")
        Dim CopyM As Integer
        ' Days from now until the stored time, negative once that time is past.
        CopyM = DateDiff(DateInterval.Day, Now, AppActivate)
        Return CopyM
    End Function
End Module
