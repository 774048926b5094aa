' Declares the controls of a Windows Forms window as Friend WithEvents fields, so handlers
' elsewhere in the partial class can attach to them through Handles clauses. It also declares
' three private strings and one public string, which keep their values between method calls on the
' same form instance.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormDM204_Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Reassigning any WithEvents field detaches its Handles-bound handlers from the old control
    ''' and attaches them to the new one.
    ''' </summary>
    Friend WithEvents TrackBarCollaudo As System.Windows.Forms.TrackBar
    Friend WithEvents ButtonStopColl As System.Windows.Forms.Button
    Friend WithEvents CheckBoxETL As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonADJ As System.Windows.Forms.Button
    Friend WithEvents GroupBoxWindows As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonMER As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonConstellation As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSpalla As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOverview As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonTV As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonETLKO As System.Windows.Forms.Button
    Friend WithEvents ButtonA As System.Windows.Forms.Button
    Friend WithEvents ButtonI As System.Windows.Forms.Button
    Friend WithEvents ComboBoxCHtest As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonLB As System.Windows.Forms.Button
    Friend WithEvents GroupBoxComandi As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxCommenti As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxAvanti As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAudio As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonExpand As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ButtonEcho0 As System.Windows.Forms.Button

    Private testo As String
    ''' <summary>
    ''' Both arrays are Nothing until assigned, so any read needs a prior assignment or a Nothing
    ''' check.
    ''' </summary>
    Private testoSplit1() As String
    Private testoSplit2() As String
    ''' <summary>
    ''' Public, so code outside the class can read or set it on any instance; it starts as Nothing.
    ''' </summary>
    Public DM204_SW As String

End Class
