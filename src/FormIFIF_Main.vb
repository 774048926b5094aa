' Declares the main window's state: the Dispose override, the controls held as WithEvents fields,
' and public fields for slots, inputs, outputs and firmware data that the form's other code reads
' and writes. Option Strict Off lets fields without a type, such as element and ElencoSlots, be
' declared as Object and used through late binding. Field initializers run inside New before
' InitializeComponent, so the slot lists and ElencoSlots exist before any control is built.
Option Strict Off
Imports System.ComponentModel
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormIFIF_Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block still disposes the base Form if disposing the component container
        ' throws.
        Try
            ' components stays Nothing when no designer component was added to it. disposing is
            ' False on the finalizer path, where managed objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with a Handles clause receive these controls' events. Assigning a
    ''' new control to one of these fields moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents RadioButtonWB1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxIN2 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonRESET As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' RectangleShape and the ShapeContainer fields come from the Visual Basic PowerPacks library.
    ''' </summary>
    Friend WithEvents RectangleShapeSelect As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents GroupBoxLevel1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxCONN As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownLevel1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxLevel2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownLevel2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxWB1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxWB4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxWB3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxWB2 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxBarre As System.Windows.Forms.GroupBox
    Friend WithEvents ShapeContainer4 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents ButtonSW As System.Windows.Forms.Button
    Friend WithEvents ButtonOUT2 As System.Windows.Forms.Button
    Friend WithEvents ButtonOUT1 As System.Windows.Forms.Button
    Friend WithEvents TimerTimeout As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TextBoxDebug As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHWSW As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxDebugs As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxON4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxON3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxON2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxON1 As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonPWM As System.Windows.Forms.Button
    Friend WithEvents ButtonOL4 As System.Windows.Forms.Button
    Friend WithEvents ButtonOL3 As System.Windows.Forms.Button
    Friend WithEvents ButtonOL2 As System.Windows.Forms.Button
    Friend WithEvents ButtonOL1 As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents GroupBoxOUT1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxOUT2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxAutoFreq As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxLong As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxExtra As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxExtendedF As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A DataGridViewComboBoxColumn cell accepts only values in its item list. A value missing from
    ''' the list of ColumnSlot, ColumnIN, ColumnBW or ColumnOUT raises the grid's DataError event.
    ''' </summary>
    Friend WithEvents ColumnNr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnSlot As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnIN As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnSAT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFREQin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnBW As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnFREQout As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOUT As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnON As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ButtonSD As System.Windows.Forms.Button

    Public SemaforoTimeOut As Boolean

    ''' <summary>
    ''' With no type given, element is an Object and starts as Nothing.
    ''' </summary>
    Public element
    Public debugs As Boolean

    'array object
    Public Slot_List As New List(Of Slot_Struct)
    ''' <summary>
    ''' The lists are created when the form is constructed, so they start empty rather than Nothing.
    ''' </summary>
    Public Slot_List_OUT1 As New List(Of Slot_Struct)
    Public Slot_List_OUT2 As New List(Of Slot_Struct)


    Public SLOT1, SLOT2, SLOT3, SLOT4, SLOT5, SLOT6, SLOT7, SLOT8, SLOT9, SLOT10 As Slot_Struct
    Public SLOT11, SLOT12, SLOT13, SLOT14, SLOT15, SLOT16, SLOT17, SLOT18, SLOT19 As Slot_Struct
    Public SLOT20, SLOT21, SLOT22, SLOT23, SLOT24, SLOT25, SLOT26, SLOT27, SLOT28, SLOT29 As Slot_Struct
    Public SLOT30, SLOT31, SLOT32 As Slot_Struct
    ''' <summary>
    ''' ElencoSlots is an Object array filled with the values of SLOT1 to SLOT32 at construction.
    ''' Index 0 is SLOT1 and index 31 is SLOT32. Assigning a SLOT field later does not change the
    ''' array element.
    ''' </summary>
    Public ElencoSlots() = {SLOT1, SLOT2, SLOT3, SLOT4, SLOT5, SLOT6, SLOT7, SLOT8, SLOT9, SLOT10, _
                            SLOT11, SLOT12, SLOT13, SLOT14, SLOT15, SLOT16, SLOT17, SLOT18, SLOT19, SLOT20, _
                            SLOT21, SLOT22, SLOT23, SLOT24, SLOT25, SLOT26, SLOT27, SLOT28, SLOT29, SLOT30, _
                            SLOT31, SLOT32}
    ''' <summary>
    ''' These arrays are declared without bounds and stay Nothing until they are assigned or
    ''' resized.
    ''' </summary>
    Public INPUTs() As Ingresso_Struct
    Public OUTPUTs() As Output_Struct

    Public CORE As Serial_and_PSW_Struct

 
    Public just1time As Boolean

    ''' <summary>
    ''' As a Byte, it holds 0 to 255 and is 0 until set.
    ''' </summary>
    Public unita_misura As Byte


    Dim FWUPDATE() As String
    Dim FileHEX As String
    Dim FWONLYDATA As String
    ''' <summary>
    ''' The number is the upper bound, so the array has 101 elements with indices 0 to 100.
    ''' </summary>
    Dim FWONLYBYTE(100) As Byte
    Dim errore As Boolean

    ''' <summary>
    ''' The control fields are Nothing until InitializeComponent has run, so setup code that uses
    ''' them must come after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
