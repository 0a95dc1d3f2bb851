Partial Public Class MainForm

    Inherits System.Windows.Forms.Form
	Implements WMPLib.IWMPCdrom

    ''' <summary>
    ''' Every control field is declared WithEvents, so any Handles clause naming it binds through
    ''' the field. Assigning another control to a field moves those handlers to the new control, and
    ''' setting it to Nothing detaches them.
    ''' </summary>
    Friend WithEvents lab8 As System.Windows.Forms.Label
    ''' <summary>
    ''' These fields have no initializer, so each holds Nothing until it is assigned, and touching a
    ''' member such as Text before that raises a NullReferenceException.
    ''' </summary>
    Friend WithEvents lab7 As System.Windows.Forms.Label
    Friend WithEvents lab6 As System.Windows.Forms.Label
    Friend WithEvents lab5 As System.Windows.Forms.Label
    Friend WithEvents lab4 As System.Windows.Forms.Label
    Friend WithEvents lab3 As System.Windows.Forms.Label
    Friend WithEvents lab2 As System.Windows.Forms.Label
    Friend WithEvents lab1 As System.Windows.Forms.Label
    ''' <summary>
    ''' A WithEvents field is compiled as a property, so every read or write of btnApply1 goes
    ''' through accessor code rather than a plain field access.
    ''' </summary>
    Friend WithEvents btnApply1 As System.Windows.Forms.Button
    ''' <summary>
    ''' Because the field is Friend, any code in this assembly can read or replace tboxSd, so a
    ''' reference taken earlier can point to a control the field no longer holds.
    ''' </summary>
    Friend WithEvents tboxSd As System.Windows.Forms.TextBox
    Friend WithEvents tboxId As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The order of these declarations sets neither tab order nor on-screen stacking, which come
    ''' from control properties and the order controls are added to a Controls collection.
    ''' </summary>
    Friend WithEvents tbox24 As System.Windows.Forms.TextBox
    Friend WithEvents tbox23 As System.Windows.Forms.TextBox
    Friend WithEvents tbox22 As System.Windows.Forms.TextBox
    Friend WithEvents tbox21 As System.Windows.Forms.TextBox
    Friend WithEvents tbox20 As System.Windows.Forms.TextBox
    Friend WithEvents tbox19 As System.Windows.Forms.TextBox
    Friend WithEvents tbox18 As System.Windows.Forms.TextBox
    Friend WithEvents tbox17 As System.Windows.Forms.TextBox
    Friend WithEvents tbox16 As System.Windows.Forms.TextBox
    Friend WithEvents tbox15 As System.Windows.Forms.TextBox
    Friend WithEvents tbox14 As System.Windows.Forms.TextBox
    Friend WithEvents tbox13 As System.Windows.Forms.TextBox
    Friend WithEvents tbox12 As System.Windows.Forms.TextBox
    Friend WithEvents tbox11 As System.Windows.Forms.TextBox
    Friend WithEvents tbox10 As System.Windows.Forms.TextBox
    Friend WithEvents tbox9 As System.Windows.Forms.TextBox
    Friend WithEvents tbox8 As System.Windows.Forms.TextBox
    Friend WithEvents tbox7 As System.Windows.Forms.TextBox
    Friend WithEvents tbox6 As System.Windows.Forms.TextBox
    Friend WithEvents tbox5 As System.Windows.Forms.TextBox
    Friend WithEvents tbox4 As System.Windows.Forms.TextBox
    Friend WithEvents tbox3 As System.Windows.Forms.TextBox
    Friend WithEvents tbox2 As System.Windows.Forms.TextBox
    Friend WithEvents tbox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A Panel disposes the controls in its Controls collection when it is disposed, so a control
    ''' placed there should not be reused after the panel is gone.
    ''' </summary>
    Friend WithEvents panel1Grpbx2 As System.Windows.Forms.Panel
    Friend WithEvents btnChem8 As System.Windows.Forms.Button
    Friend WithEvents labChemAns6 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label106 is the only Public field here. Code outside this assembly can reach it, so renaming
    ''' it or narrowing its access can break callers beyond this project.
    ''' </summary>
    Public WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents labChemAns5 As System.Windows.Forms.Label
    Friend WithEvents lbInstru1 As System.Windows.Forms.Label
    Friend WithEvents labChemAns4 As System.Windows.Forms.Label
    Friend WithEvents labChemAns13 As System.Windows.Forms.Label
    Friend WithEvents labChemAns7 As System.Windows.Forms.Label
    Friend WithEvents labChemAns3 As System.Windows.Forms.Label
    Friend WithEvents labChemAns21 As System.Windows.Forms.Label
    Friend WithEvents labChemAns2 As System.Windows.Forms.Label
    Friend WithEvents labChemAns17 As System.Windows.Forms.Label
    Friend WithEvents labChemAns1 As System.Windows.Forms.Label
    ''' <summary>
    ''' WithEvents alone attaches no handler, so a click on btnChem7 reaches code only through a
    ''' Handles clause or an AddHandler call.
    ''' </summary>
    Friend WithEvents btnChem7 As System.Windows.Forms.Button
    Friend WithEvents btnChem6 As System.Windows.Forms.Button
    Friend WithEvents labChemAns12 As System.Windows.Forms.Label
    Friend WithEvents btnChem5 As System.Windows.Forms.Button
    Friend WithEvents lbc4b As System.Windows.Forms.Label
    Friend WithEvents btnChem4 As System.Windows.Forms.Button
    ''' <summary>
    ''' Setting labChemAns11 to Nothing removes its Handles-bound handlers but leaves the Label
    ''' itself in any form or panel that already contains it.
    ''' </summary>
    Friend WithEvents labChemAns11 As System.Windows.Forms.Label

End Class
