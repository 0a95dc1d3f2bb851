''' <summary>
''' Public module fields are shared across the program; until assigned, the Doubles read 0, the
''' Booleans False and the String Nothing.
''' </summary>
Module SimulationSettings

    Public SettingLb As Double
    Public SettingLc As Double
    Public SettingLd As Double
    Public SettingLe As Double
    Public SettingLf As Double
    Public SettingLg As Double
    Public SettingLh As Double
    Public SettingLj As Double
    Public SettingLk As Double
    Public SettingLl As Double
    Public StreamBalanceSolved As Boolean
    Public SettingLn As Boolean
    Public SettingLo As Boolean
    Public SettingLp As Double
    Public SettingLq As Double
    Public SettingLs As Double
    Public SettingLt As Double
    Public SettingLv As Double
    Public SettingLw As Double
    Public SettingLx As Double
    Public SettingLy As Double
    Public SettingLz As Double
    Public SettingMa As Double
    Public SettingMb As Double
    Public SettingMc As Double
    Public SettingMe As Double
    Public SettingMf As Double
    Public SettingMh As Double
    Public SettingMi As Double
    Public SettingMj As Double
    Public SettingMk As Double
    Public SettingMl As Double
    Public SettingMm As String

    ''' <summary>
    ''' The stream balance (MainForm's dresults button) marks each unknown stream field with "?".
    ''' The exit routines below show the values just solved in those fields, in field order.
    ''' </summary>
    Private Sub ShowSolvedStreams(ByVal ParamArray values() As Double)
        ' The six stream text boxes are scanned in index order 0 to 5, and that order decides
        ' which unknown field receives which value.
        Dim fields() As TextBox = {MainForm.DefInstance._stream_info_0, MainForm.DefInstance._stream_info_1, MainForm.DefInstance._stream_info_2, _
            MainForm.DefInstance._stream_info_3, MainForm.DefInstance._stream_info_4, MainForm.DefInstance._stream_info_5}
        ' Counts the values already written and is also the index of the next value to place; with
        ' fields 1 and 4 holding "?" and values (a, b), field 1 gets a and field 4 gets b.
        Dim shown As Integer = 0
        For Each field As TextBox In fields
            ' Fields not marked "?" are left unchanged; once all values are placed, any later "?"
            ' fields keep their marker, and if there are fewer "?" fields than values the extra
            ' values are dropped.
            If shown < values.Length AndAlso field.Text = "?" Then
                ' CStr formats the Double using the current culture's number format.
                field.Text = CStr(values(shown))
                shown = shown + 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Unlike the exit routines, this shows the value passed in rather than a module field, so it
    ''' fills only the first field still marked "?".
    ''' </summary>
    Public Sub todegK(ByVal value As Double)
        ShowSolvedStreams(value)
    End Sub

    ''' <summary>
    ''' Each one-value exit routine fills only the first field still marked "?".
    ''' </summary>
    Public Sub exit_stream_s()
        ShowSolvedStreams(SettingLf)
    End Sub

    Public Sub exit_stream_T()
        ShowSolvedStreams(SettingLg)
    End Sub

    Public Sub exit_stream_m()
        ShowSolvedStreams(SettingLh)
    End Sub

    Public Sub exit_stream_Mdot()
        ShowSolvedStreams(SettingLj)
    End Sub

    Public Sub exit_stream_P()
        ShowSolvedStreams(SettingLk)
    End Sub

    ''' <summary>
    ''' Two-value exit routines place the first listed setting in the earlier "?" field and the
    ''' second in the later one.
    ''' </summary>
    Public Sub exit_x_y_sub1()
        ShowSolvedStreams(SettingLl, SettingLf)
    End Sub

    Public Sub exit_x_y_sub2()
        ShowSolvedStreams(SettingLg, SettingLh)
    End Sub

    Public Sub exit_y_h_stream()
        ShowSolvedStreams(SettingLj, SettingLk)
    End Sub

    Public Sub exit_h_sub3()
        ShowSolvedStreams(SettingLl, SettingLg)
    End Sub

    Public Sub exit_s_sub4()
        ShowSolvedStreams(SettingLl, SettingLh)
    End Sub

    Public Sub exit_Mdot_sub5()
        ShowSolvedStreams(SettingLl, SettingLj)
    End Sub

    Public Sub exit_P_sub6()
        ShowSolvedStreams(SettingLl, SettingLk)
    End Sub

    Public Sub exit_m_sub7()
        ShowSolvedStreams(SettingLg, SettingLj)
    End Sub

    Public Sub exit_m_sub8()
        ShowSolvedStreams(SettingLg, SettingLk)
    End Sub

    Public Sub exit_y_sub11()
        ShowSolvedStreams(SettingLf, SettingLg)
    End Sub

    Public Sub exit_h_sub12()
        ShowSolvedStreams(SettingLf, SettingLj)
    End Sub

    ''' <summary>
    ''' SettingLh goes to the earlier unknown field and SettingLj to the later one.
    ''' </summary>
    Public Sub exit_y_sub13()
        ShowSolvedStreams(SettingLh, SettingLj)
    End Sub

End Module
