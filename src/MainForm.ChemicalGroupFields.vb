Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    ''' <summary>
    ''' Declaring these buttons WithEvents lets any method with a Handles clause naming them receive
    ''' their events, such as Click. While a field is Nothing, no such handler is attached, and
    ''' reading a member through the field throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents btnChem3 As System.Windows.Forms.Button
    Friend WithEvents btnChem2 As System.Windows.Forms.Button
    ''' <summary>
    ''' The numeric suffixes on these answer labels are not in sequence in this list. Field
    ''' declaration order has no effect at runtime, so code that picks a label by its number must
    ''' name it directly.
    ''' </summary>
    Friend WithEvents labChemAns10 As System.Windows.Forms.Label
    Friend WithEvents btnChem1 As System.Windows.Forms.Button
    Friend WithEvents lbc3b As System.Windows.Forms.Label
    Friend WithEvents labChemAns20 As System.Windows.Forms.Label
    Friend WithEvents labChemAns19 As System.Windows.Forms.Label
    Friend WithEvents lbc2b As System.Windows.Forms.Label
    Friend WithEvents labChemAns18 As System.Windows.Forms.Label
    Friend WithEvents labChemAns16 As System.Windows.Forms.Label
    ''' <summary>
    ''' This field is Public, unlike most of its neighbours, so code outside this assembly can reach
    ''' it. Narrowing it to Friend, renaming it or changing its type can break such callers.
    ''' </summary>
    Public WithEvents lbc1 As System.Windows.Forms.Label
    Friend WithEvents labChemAns15 As System.Windows.Forms.Label
    Friend WithEvents labChemAns14 As System.Windows.Forms.Label
    Friend WithEvents labChemName4 As System.Windows.Forms.Label
    Friend WithEvents labChemName3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each Text value is a String that the user can edit freely, so any code that reads it as a
    ''' number has to cope with text that does not parse.
    ''' </summary>
    Friend WithEvents txtChem1 As System.Windows.Forms.TextBox
    Friend WithEvents labChemAns9 As System.Windows.Forms.Label
    Friend WithEvents txtChem4 As System.Windows.Forms.TextBox
    Friend WithEvents labChemAns8 As System.Windows.Forms.Label
    Friend WithEvents txtChem2 As System.Windows.Forms.TextBox
    Friend WithEvents txtChem3 As System.Windows.Forms.TextBox
    Friend WithEvents labChemName1 As System.Windows.Forms.Label
    Friend WithEvents labChemName2 As System.Windows.Forms.Label
    ''' <summary>
    ''' A GroupBox is a container. Hiding or disabling it also hides or disables every control in
    ''' its Controls collection, whatever each child's own setting says.
    ''' </summary>
    Friend WithEvents grpboxChemical As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Public and Friend fields are mixed in this class. Accessibility only decides which
    ''' assemblies can reach a field, not how its events are wired.
    ''' </summary>
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Because it is WithEvents, assigning a different Button here moves its Handles-bound methods
    ''' to the new instance, and the old button no longer reaches them.
    ''' </summary>
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents Label32 As System.Windows.Forms.Label
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents Label34 As System.Windows.Forms.Label
    Public WithEvents Label35 As System.Windows.Forms.Label
    Public WithEvents Label36 As System.Windows.Forms.Label
    Public WithEvents Label37 As System.Windows.Forms.Label
    ''' <summary>
    ''' These labels are declared out of numeric order, from 9 to 15 and then 5 to 8, 3, 4, 2 and 1.
    ''' Any grouping by number has to be made explicitly in code.
    ''' </summary>
    Friend WithEvents chemLab9 As System.Windows.Forms.Label
    Friend WithEvents chemLab10 As System.Windows.Forms.Label
    Friend WithEvents chemLab11 As System.Windows.Forms.Label
    Friend WithEvents chemLab12 As System.Windows.Forms.Label
    Friend WithEvents chemLab13 As System.Windows.Forms.Label
    Friend WithEvents chemLab14 As System.Windows.Forms.Label
    Friend WithEvents chemLab15 As System.Windows.Forms.Label
    Friend WithEvents chemLab5 As System.Windows.Forms.Label
    Friend WithEvents chemLab6 As System.Windows.Forms.Label
    Friend WithEvents chemLab7 As System.Windows.Forms.Label
    Friend WithEvents chemLab8 As System.Windows.Forms.Label
    Friend WithEvents chemLab3 As System.Windows.Forms.Label
    Friend WithEvents chemLab4 As System.Windows.Forms.Label
    Friend WithEvents chemLab2 As System.Windows.Forms.Label
    Friend WithEvents chemLab1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Unlike its numbered neighbours in this list, this label has no numeric suffix.
    ''' </summary>
    Friend WithEvents chemLabName As System.Windows.Forms.Label
    ''' <summary>
    ''' This is Public like the other data-load and calculator fields. When no item is selected,
    ''' SelectedIndex is -1 and SelectedItem is Nothing, so code reading the selected data set must
    ''' allow for an empty choice.
    ''' </summary>
    Public WithEvents Combox_dataload As System.Windows.Forms.ComboBox
    Friend WithEvents chemLab16 As System.Windows.Forms.Label
    ''' <summary>
    ''' These calculator status labels are Public, so any caller with a MainForm reference can
    ''' change their Text, not just this form.
    ''' </summary>
    Public WithEvents lb_rev_rslt As System.Windows.Forms.Label
    Public WithEvents lb_reverse As System.Windows.Forms.Label
    Public WithEvents InverseLabel As System.Windows.Forms.Label
    Public WithEvents HyperbolicLabel As System.Windows.Forms.Label
    Public WithEvents shlight As System.Windows.Forms.Label
    Public WithEvents RadianLabel As System.Windows.Forms.Label
    Public WithEvents DegreeLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting this field to Nothing detaches every Handles method bound to it. Those methods stay
    ''' detached until a label is assigned again.
    ''' </summary>
    Public WithEvents lmem As System.Windows.Forms.Label
    ''' <summary>
    ''' The number and calculator buttons are Public WithEvents. Swapping any of them for a new
    ''' Button instance rebinds every Handles clause that lists it.
    ''' </summary>
    Public WithEvents _Number_7 As System.Windows.Forms.Button
    Public WithEvents _Number_8 As System.Windows.Forms.Button
    Public WithEvents _Number_9 As System.Windows.Forms.Button
    ''' <summary>
    ''' Handlers for these unnumbered buttons must be found by field name in Handles clauses, since
    ''' the name itself gives no position.
    ''' </summary>
    Public WithEvents Button26 As System.Windows.Forms.Button
    ''' <summary>
    ''' A single handler can list this field alongside others in one Handles clause, in which case
    ''' the sender argument tells the clicks apart.
    ''' </summary>
    Public WithEvents CancelEntry As System.Windows.Forms.Button
    Public WithEvents _Number_4 As System.Windows.Forms.Button
    Public WithEvents _Number_5 As System.Windows.Forms.Button
    Public WithEvents _Number_6 As System.Windows.Forms.Button
    Public WithEvents Button27 As System.Windows.Forms.Button
    Public WithEvents Button28 As System.Windows.Forms.Button
    ''' <summary>
    ''' This is the last field declared in this part of the partial class. Other parts of MainForm
    ''' can still declare more members and Handles methods for these fields.
    ''' </summary>
    Public WithEvents _Number_1 As System.Windows.Forms.Button
End Class
