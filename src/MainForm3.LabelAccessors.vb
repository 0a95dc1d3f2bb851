Imports System.Runtime.CompilerServices

Partial Friend NotInheritable Class MainForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Synchronized on an instance method locks on this form object for the whole call. Setters
    ''' therefore run one at a time against each other and against any SyncLock Me elsewhere in the
    ''' form. Each setter stores whatever reference it is given, Nothing included, with no check.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel01(ByVal c As Label)
        ' Setter numbers sit 13 below the field numbers they write. SetLabel01 writes
        ' _smatLabel14, so SetLabel40 writes _smatLabel53. Any pair added to this run must keep
        ' the offset, or its getter would read a field other than the one its setter writes.
        _smatLabel14 = c
    End Sub

    ''' <summary>
    ''' GetLabelNN and SetLabelNN always share one field, so GetLabel02 returns whatever SetLabel02
    ''' last stored. If one Label is passed to two setters, both getters return that same instance.
    ''' </summary>
    Public Function GetLabel02() As Label
        ' The getter carries no Synchronized attribute, so it reads the field without taking the
        ' form lock and does not wait for a setter that another thread is running.
        Return _smatLabel15
    End Function

    ''' <summary>
    ''' A second thread calling any SetLabelNN on the same form blocks here until the first call
    ''' returns. Another MainForm3 instance has its own lock, so calls on two forms never block each
    ''' other.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel02(ByVal c As Label)
        ' Only the reference held by the form changes here. A caller that fetched the earlier
        ' label through GetLabel02 still holds that earlier object afterwards.
        _smatLabel15 = c
    End Sub

    ''' <summary>
    ''' GetLabel03 pairs with _smatLabel16 (3 + 13 = 16), the same field SetLabel03 writes below.
    ''' </summary>
    Public Function GetLabel03() As Label
        ' Reads and writes of an object reference are atomic in the CLR. A read racing a setter
        ' therefore returns either the reference stored before that setter or the one it stores,
        ' never a mixture.
        Return _smatLabel16
    End Function

    ''' <summary>
    ''' The lock taken here is the form object itself, and Monitor locks are reentrant. A thread
    ''' already inside SyncLock Me can call this setter without blocking itself.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel03(ByVal c As Label)
        ' Passing Nothing clears the field. GetLabel03 then returns Nothing, and a caller that
        ' uses members of the result without a check gets a NullReferenceException.
        _smatLabel16 = c
    End Sub

    ''' <summary>
    ''' Worked mapping: 4 + 13 = 17, so this getter and SetLabel04 meet on _smatLabel17.
    ''' </summary>
    Public Function GetLabel04() As Label
        Return _smatLabel17
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel04(ByVal c As Label)
        ' The label previously held here is neither disposed nor removed from any container. Only
        ' this field stops pointing at it, and whatever else referenced it keeps it.
        _smatLabel17 = c
    End Sub

    ''' <summary>
    ''' The getter returns the control object itself, not a copy. Setting its Text or other
    ''' properties through the result changes that same label, and WinForms expects such changes on
    ''' the thread that created the control.
    ''' </summary>
    Public Function GetLabel05() As Label
        Return _smatLabel18
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel05(ByVal c As Label)
        ' Storing the same label a second time changes nothing observable. No count is kept and no
        ' duplicate is rejected.
        _smatLabel18 = c
    End Sub

    Public Function GetLabel06() As Label
        ' Worked mapping: 6 + 13 = 19, so _smatLabel19 backs both GetLabel06 and SetLabel06.
        Return _smatLabel19
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel06(ByVal c As Label)
        ' The assignment is the whole body, so the lock is held only for one field write. Even so,
        ' each setter call on this form is serialised against all the others.
        _smatLabel19 = c
    End Sub

    Public Function GetLabel07() As Label
        ' GetLabel07 reads _smatLabel20 (7 + 13). Renumbering either side of a pair breaks the
        ' one-field rule for that number.
        Return _smatLabel20
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel07(ByVal c As Label)
        _smatLabel20 = c
    End Sub

    Public Function GetLabel08() As Label
        ' For 08 the offset gives _smatLabel21. A leading zero in the method number does not
        ' change the arithmetic.
        Return _smatLabel21
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel08(ByVal c As Label)
        _smatLabel21 = c
    End Sub

    Public Function GetLabel09() As Label
        ' GetLabel09 reads _smatLabel22 (9 + 13), the last single-digit number in the run.
        Return _smatLabel22
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel09(ByVal c As Label)
        _smatLabel22 = c
    End Sub

    Public Function GetLabel10() As Label
        ' GetLabel10 reads _smatLabel23 (10 + 13). The mapping carries on unchanged into two-digit
        ' method numbers.
        Return _smatLabel23
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel10(ByVal c As Label)
        ' No validation runs before the store. The parameter is typed Label, so only a Label or
        ' Nothing can reach the field.
        _smatLabel23 = c
    End Sub

    Public Function GetLabel11() As Label
        Return _smatLabel24
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel11(ByVal c As Label)
        _smatLabel24 = c
    End Sub

    Public Function GetLabel12() As Label
        ' Worked mapping: 12 + 13 = 25, so this getter returns _smatLabel25.
        Return _smatLabel25
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel12(ByVal c As Label)
        _smatLabel25 = c
    End Sub

    Public Function GetLabel13() As Label
        ' GetLabel13 reads _smatLabel26 (13 + 13). The method number and its field number differ
        ' by the same 13 here as at 01.
        Return _smatLabel26
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel13(ByVal c As Label)
        _smatLabel26 = c
    End Sub

    Public Function GetLabel14() As Label
        Return _smatLabel27
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel14(ByVal c As Label)
        _smatLabel27 = c
    End Sub

    Public Function GetLabel15() As Label
        ' GetLabel15 reads _smatLabel28 (15 + 13).
        Return _smatLabel28
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel15(ByVal c As Label)
        _smatLabel28 = c
    End Sub

    Public Function GetLabel16() As Label
        Return _smatLabel29
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel16(ByVal c As Label)
        ' SetLabel16 writes _smatLabel29 (16 + 13). A getter on another thread sees this store at
        ' once or on a later read, since the getter takes no lock.
        _smatLabel29 = c
    End Sub

    Public Function GetLabel17() As Label
        Return _smatLabel30
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel17(ByVal c As Label)
        _smatLabel30 = c
    End Sub

    Public Function GetLabel18() As Label
        Return _smatLabel31
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel18(ByVal c As Label)
        _smatLabel31 = c
    End Sub

    Public Function GetLabel19() As Label
        Return _smatLabel32
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel19(ByVal c As Label)
        _smatLabel32 = c
    End Sub

    Public Function GetLabel20() As Label
        ' GetLabel20 reads _smatLabel33 (20 + 13).
        Return _smatLabel33
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel20(ByVal c As Label)
        _smatLabel33 = c
    End Sub

    Public Function GetLabel21() As Label
        Return _smatLabel34
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel21(ByVal c As Label)
        ' SetLabel21 writes _smatLabel34 (21 + 13). Like every setter here, it returns nothing and
        ' raises no event.
        _smatLabel34 = c
    End Sub

    Public Function GetLabel22() As Label
        Return _smatLabel35
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel22(ByVal c As Label)
        _smatLabel35 = c
    End Sub

    Public Function GetLabel23() As Label
        Return _smatLabel36
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel23(ByVal c As Label)
        _smatLabel36 = c
    End Sub

    Public Function GetLabel24() As Label
        Return _smatLabel37
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel24(ByVal c As Label)
        _smatLabel37 = c
    End Sub

    Public Function GetLabel25() As Label
        ' GetLabel25 reads _smatLabel38 (25 + 13).
        Return _smatLabel38
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel25(ByVal c As Label)
        _smatLabel38 = c
    End Sub

    Public Function GetLabel26() As Label
        Return _smatLabel39
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel26(ByVal c As Label)
        _smatLabel39 = c
    End Sub

    Public Function GetLabel27() As Label
        Return _smatLabel40
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel27(ByVal c As Label)
        ' SetLabel27 writes _smatLabel40 (27 + 13). Its own field number is the method number of
        ' GetLabel40 and SetLabel40 further down, but those two use _smatLabel53.
        _smatLabel40 = c
    End Sub

    Public Function GetLabel28() As Label
        Return _smatLabel41
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel28(ByVal c As Label)
        _smatLabel41 = c
    End Sub

    Public Function GetLabel29() As Label
        Return _smatLabel42
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel29(ByVal c As Label)
        _smatLabel42 = c
    End Sub

    Public Function GetLabel30() As Label
        ' GetLabel30 reads _smatLabel43 (30 + 13).
        Return _smatLabel43
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel30(ByVal c As Label)
        _smatLabel43 = c
    End Sub

    Public Function GetLabel31() As Label
        Return _smatLabel44
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel31(ByVal c As Label)
        _smatLabel44 = c
    End Sub

    Public Function GetLabel32() As Label
        Return _smatLabel45
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel32(ByVal c As Label)
        ' SetLabel32 writes _smatLabel45 (32 + 13). Calling it while another thread holds SyncLock
        ' Me on this form waits for that block to end.
        _smatLabel45 = c
    End Sub

    Public Function GetLabel33() As Label
        Return _smatLabel46
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel33(ByVal c As Label)
        _smatLabel46 = c
    End Sub

    Public Function GetLabel34() As Label
        Return _smatLabel47
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel34(ByVal c As Label)
        _smatLabel47 = c
    End Sub

    Public Function GetLabel35() As Label
        ' GetLabel35 reads _smatLabel48 (35 + 13).
        Return _smatLabel48
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel35(ByVal c As Label)
        _smatLabel48 = c
    End Sub

    Public Function GetLabel36() As Label
        Return _smatLabel49
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel36(ByVal c As Label)
        _smatLabel49 = c
    End Sub

    Public Function GetLabel37() As Label
        Return _smatLabel50
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel37(ByVal c As Label)
        _smatLabel50 = c
    End Sub

    Public Function GetLabel38() As Label
        ' GetLabel38 reads _smatLabel51 (38 + 13).
        Return _smatLabel51
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel38(ByVal c As Label)
        _smatLabel51 = c
    End Sub

    Public Function GetLabel39() As Label
        Return _smatLabel52
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel39(ByVal c As Label)
        _smatLabel52 = c
    End Sub

    Public Function GetLabel40() As Label
        Return _smatLabel53
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel40(ByVal c As Label)
        _smatLabel53 = c
    End Sub

    Public Function GetLabel41() As Label
        Return _smatLabel54
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel41(ByVal c As Label)
        _smatLabel54 = c
    End Sub

    Public Function GetLabel42() As Label
        ' GetLabel42 reads _smatLabel55 (42 + 13).
        Return _smatLabel55
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel42(ByVal c As Label)
        _smatLabel55 = c
    End Sub

    Public Function GetLabel43() As Label
        Return _smatLabel56
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel43(ByVal c As Label)
        _smatLabel56 = c
    End Sub

    Public Function GetLabel44() As Label
        Return _smatLabel57
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel44(ByVal c As Label)
        ' SetLabel44 writes _smatLabel57 (44 + 13). From here up to 86, field numbers run from 57
        ' to 99.
        _smatLabel57 = c
    End Sub

    Public Function GetLabel45() As Label
        Return _smatLabel58
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel45(ByVal c As Label)
        _smatLabel58 = c
    End Sub

    Public Function GetLabel46() As Label
        Return _smatLabel59
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel46(ByVal c As Label)
        _smatLabel59 = c
    End Sub

    Public Function GetLabel47() As Label
        Return _smatLabel60
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel47(ByVal c As Label)
        _smatLabel60 = c
    End Sub

    Public Function GetLabel48() As Label
        ' GetLabel48 reads _smatLabel61 (48 + 13).
        Return _smatLabel61
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel48(ByVal c As Label)
        _smatLabel61 = c
    End Sub

    Public Function GetLabel49() As Label
        Return _smatLabel62
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel49(ByVal c As Label)
        _smatLabel62 = c
    End Sub

    Public Function GetLabel50() As Label
        ' GetLabel50 reads _smatLabel63 (50 + 13).
        Return _smatLabel63
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel50(ByVal c As Label)
        _smatLabel63 = c
    End Sub

    Public Function GetLabel51() As Label
        Return _smatLabel64
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel51(ByVal c As Label)
        _smatLabel64 = c
    End Sub

    Public Function GetLabel52() As Label
        Return _smatLabel65
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel52(ByVal c As Label)
        ' SetLabel52 writes _smatLabel65 (52 + 13). An earlier GetLabel52 result a caller still
        ' holds is not updated by this store.
        _smatLabel65 = c
    End Sub

    Public Function GetLabel53() As Label
        Return _smatLabel66
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel53(ByVal c As Label)
        _smatLabel66 = c
    End Sub

    Public Function GetLabel54() As Label
        Return _smatLabel67
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel54(ByVal c As Label)
        _smatLabel67 = c
    End Sub

    Public Function GetLabel55() As Label
        Return _smatLabel68
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel55(ByVal c As Label)
        _smatLabel68 = c
    End Sub

    Public Function GetLabel56() As Label
        ' GetLabel56 reads _smatLabel69 (56 + 13).
        Return _smatLabel69
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel56(ByVal c As Label)
        _smatLabel69 = c
    End Sub

    Public Function GetLabel57() As Label
        Return _smatLabel70
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel57(ByVal c As Label)
        _smatLabel70 = c
    End Sub

    Public Function GetLabel58() As Label
        Return _smatLabel71
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel58(ByVal c As Label)
        _smatLabel71 = c
    End Sub

    Public Function GetLabel59() As Label
        Return _smatLabel72
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel59(ByVal c As Label)
        _smatLabel72 = c
    End Sub

    Public Function GetLabel60() As Label
        ' GetLabel60 reads _smatLabel73 (60 + 13).
        Return _smatLabel73
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel60(ByVal c As Label)
        _smatLabel73 = c
    End Sub

    Public Function GetLabel61() As Label
        Return _smatLabel74
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel61(ByVal c As Label)
        _smatLabel74 = c
    End Sub

    Public Function GetLabel62() As Label
        Return _smatLabel75
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel62(ByVal c As Label)
        ' SetLabel62 writes _smatLabel75 (62 + 13).
        _smatLabel75 = c
    End Sub

    Public Function GetLabel63() As Label
        Return _smatLabel76
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel63(ByVal c As Label)
        _smatLabel76 = c
    End Sub

    Public Function GetLabel64() As Label
        Return _smatLabel77
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel64(ByVal c As Label)
        _smatLabel77 = c
    End Sub

    Public Function GetLabel65() As Label
        Return _smatLabel78
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel65(ByVal c As Label)
        _smatLabel78 = c
    End Sub

    Public Function GetLabel66() As Label
        ' GetLabel66 reads _smatLabel79 (66 + 13).
        Return _smatLabel79
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel66(ByVal c As Label)
        _smatLabel79 = c
    End Sub

    Public Function GetLabel67() As Label
        Return _smatLabel80
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel67(ByVal c As Label)
        _smatLabel80 = c
    End Sub

    Public Function GetLabel68() As Label
        Return _smatLabel81
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel68(ByVal c As Label)
        _smatLabel81 = c
    End Sub

    Public Function GetLabel69() As Label
        Return _smatLabel82
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel69(ByVal c As Label)
        _smatLabel82 = c
    End Sub

    Public Function GetLabel70() As Label
        ' GetLabel70 reads _smatLabel83 (70 + 13).
        Return _smatLabel83
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel70(ByVal c As Label)
        _smatLabel83 = c
    End Sub

    Public Function GetLabel71() As Label
        Return _smatLabel84
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel71(ByVal c As Label)
        _smatLabel84 = c
    End Sub

    Public Function GetLabel72() As Label
        Return _smatLabel85
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel72(ByVal c As Label)
        ' SetLabel72 writes _smatLabel85 (72 + 13). As with the others, passing Nothing here
        ' leaves GetLabel72 returning Nothing.
        _smatLabel85 = c
    End Sub

    Public Function GetLabel73() As Label
        Return _smatLabel86
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel73(ByVal c As Label)
        _smatLabel86 = c
    End Sub

    Public Function GetLabel74() As Label
        Return _smatLabel87
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel74(ByVal c As Label)
        _smatLabel87 = c
    End Sub

    Public Function GetLabel75() As Label
        Return _smatLabel88
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel75(ByVal c As Label)
        _smatLabel88 = c
    End Sub

    Public Function GetLabel76() As Label
        Return _smatLabel89
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel76(ByVal c As Label)
        _smatLabel89 = c
    End Sub

    Public Function GetLabel77() As Label
        ' GetLabel77 reads _smatLabel90 (77 + 13).
        Return _smatLabel90
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel77(ByVal c As Label)
        _smatLabel90 = c
    End Sub

    Public Function GetLabel78() As Label
        Return _smatLabel91
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel78(ByVal c As Label)
        _smatLabel91 = c
    End Sub

    Public Function GetLabel79() As Label
        Return _smatLabel92
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel79(ByVal c As Label)
        _smatLabel92 = c
    End Sub

    Public Function GetLabel80() As Label
        ' GetLabel80 reads _smatLabel93 (80 + 13).
        Return _smatLabel93
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel80(ByVal c As Label)
        _smatLabel93 = c
    End Sub

    Public Function GetLabel81() As Label
        Return _smatLabel94
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel81(ByVal c As Label)
        _smatLabel94 = c
    End Sub

    Public Function GetLabel82() As Label
        Return _smatLabel95
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel82(ByVal c As Label)
        _smatLabel95 = c
    End Sub

    Public Function GetLabel83() As Label
        ' GetLabel83 reads _smatLabel96 (83 + 13).
        Return _smatLabel96
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel83(ByVal c As Label)
        _smatLabel96 = c
    End Sub

    Public Function GetLabel84() As Label
        Return _smatLabel97
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel84(ByVal c As Label)
        _smatLabel97 = c
    End Sub

    Public Function GetLabel85() As Label
        Return _smatLabel98
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel85(ByVal c As Label)
        _smatLabel98 = c
    End Sub

    Public Function GetLabel86() As Label
        ' GetLabel86 reads _smatLabel99 (86 + 13), the same field SetLabel86 writes below.
        Return _smatLabel99
    End Function

    ''' <summary>
    ''' This lock is the same form-wide one the _mansLabel setters after it take. SetLabel86 and
    ''' SetLabel87 on one form never run at once even though they write different series.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel86(ByVal c As Label)
        ' SetLabel86 writes _smatLabel99 (86 + 13), the last of the _smatLabel fields in this run.
        ' The offset of 13 applies from 01 through 86 and stops here.
        _smatLabel99 = c
    End Sub

    ''' <summary>
    ''' From 87 on, the fields come from the _mansLabel series counted from zero, at the method
    ''' number minus 87. GetLabel87 reads _mansLabel0, and GetLabel90 reads _mansLabel3.
    ''' </summary>
    Public Function GetLabel87() As Label
        ' The method numbers keep counting from 86 with no gap, while the backing series starts
        ' again at index zero.
        Return _mansLabel0
    End Function

    ''' <summary>
    ''' A SetLabel87 call and a SetLabel01 call on the same form wait on each other, because both
    ''' lock the same object.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel87(ByVal c As Label)
        ' Same mapping as the getter above, so SetLabel87 and GetLabel87 both use _mansLabel0.
        ' Keep both sides on the minus-87 rule when editing this run.
        _mansLabel0 = c
    End Sub

    Public Function GetLabel88() As Label
        ' Worked mapping: 88 - 87 = 1, so GetLabel88 and SetLabel88 share _mansLabel1.
        Return _mansLabel1
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel88(ByVal c As Label)
        _mansLabel1 = c
    End Sub

    Public Function GetLabel89() As Label
        ' GetLabel89 reads _mansLabel2 (89 - 87).
        Return _mansLabel2
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel89(ByVal c As Label)
        ' SetLabel89 writes _mansLabel2 under the form lock, while GetLabel89 above reads it
        ' without the lock.
        _mansLabel2 = c
    End Sub

    Public Function GetLabel90() As Label
        Return _mansLabel3
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel90(ByVal c As Label)
        _mansLabel3 = c
    End Sub

    Public Function GetLabel91() As Label
        ' GetLabel91 reads _mansLabel4 (91 - 87).
        Return _mansLabel4
    End Function

    <MethodImpl(MethodImplOptions.Synchronized)>
    Public Sub SetLabel91(ByVal c As Label)
        ' SetLabel91 writes _mansLabel4. Like the _smatLabel setters, it neither disposes the
        ' label it replaces nor checks for Nothing.
        _mansLabel4 = c
    End Sub

    ''' <summary>
    ''' GetLabel92 reads _mansLabel5 (92 - 87 = 5), the highest _mansLabel field reached by these
    ''' accessors.
    ''' </summary>
    Public Function GetLabel92() As Label
        ' This read takes no lock, like the other getters, so it can run while a setter elsewhere
        ' on this form holds the lock.
        Return _mansLabel5
    End Function

End Class
