' Declares the main Windows Forms window: its controls, its timers, its file dialogs and the
' objects that hold the device configuration it works on. Every control is a Friend WithEvents
' field, so event handlers can bind to it with Handles clauses. The Dispose override releases the
' components container before the base form cleans up. The public fields let other code read or
' replace the active cell, the selected attenuator and the two configuration objects. The
' constructor only runs InitializeComponent.
Imports System.Timers
Imports System.ComponentModel
Imports System.Threading

Imports System.Web.Script.Serialization

Imports Newtonsoft.Json

Imports RKL_CSJ_Library

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormAT50SAW_Main
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenzo dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose still runs even when components.Dispose throws, so
        ' the form's own resources are always released.
        Try
            ' When disposing is False the call comes from the finalizer, and managed objects must
            ' not be touched then. The Nothing check covers a form whose container was never
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs last, after the owned components are gone, so the base form tears itself down
            ' without child components still alive.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means assigning a new object to one of these fields moves any Handles-bound
    ''' handlers to the new object and detaches them from the old one.
    ''' </summary>
    Friend WithEvents ButtonF7 As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxRel As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxFW As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHW As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSW As System.Windows.Forms.TextBox
    Friend WithEvents LabelName As System.Windows.Forms.Label
    Friend WithEvents Labelx1 As System.Windows.Forms.Label
    Friend WithEvents Labelx2 As System.Windows.Forms.Label
    Friend WithEvents Labelx3 As System.Windows.Forms.Label
    Friend WithEvents Labelx4 As System.Windows.Forms.Label
    Friend WithEvents Labelxb1 As System.Windows.Forms.Label
    Friend WithEvents Labelxb3 As System.Windows.Forms.Label
    Friend WithEvents Labelxsat As System.Windows.Forms.Label
    Friend WithEvents PictureBoxX1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxX10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxX9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxX8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxX7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxX6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxX5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxX4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxX3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxX2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LabelInterstAtt As System.Windows.Forms.Label
    Friend WithEvents ButtonInterst As System.Windows.Forms.Button
    Friend WithEvents LabelInterst As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxSATpol As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSATpol As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can update controls
    ''' without Invoke. It does not share the System.Timers.Timer type imported above.
    ''' </summary>
    Friend WithEvents TimerBlink As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TimerTimeout As System.Windows.Forms.Timer
    Friend WithEvents LabelSerial As System.Windows.Forms.Label
    ''' <summary>
    ''' PowerPacks LineShape objects are drawn only when they belong to a ShapeContainer, which is
    ''' why these lines are declared together with one.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShapeS2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape13 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape12 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape11 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape10 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShapeS1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents TextBoxDIV As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSetDIV As System.Windows.Forms.Button
    Friend WithEvents TextBoxV As System.Windows.Forms.TextBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal kept between Minimum and Maximum, so reading it as an
    ''' integer needs a conversion.
    ''' </summary>
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonRDdiv As System.Windows.Forms.Button
    Friend WithEvents GroupBoxOUTLEV As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownAUTOLEV As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3G4G As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox3G4G As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' DomainUpDown cycles through a list of Items rather than numbers, and its Text holds the
    ''' selected entry as a string.
    ''' </summary>
    Friend WithEvents DomainUpDownAdjust As System.Windows.Forms.DomainUpDown

    ''' <summary>
    ''' Dichiarazioni classi
    ''' </summary>
    ''' 
    Private CELLEAT50(10) As CELLE                      ' matrice contenente tutte le celle
    ''' <summary>
    ''' Public, so other code can switch the cell this form acts on. It may be Nothing until
    ''' something assigns it.
    ''' </summary>
    Public CELLAattiva As CELLE                         ' cella attiva su cui agire
    Public ATTSEL As ATT                                ' attenuatore selezionato
    Public AT50SAW As CFGAT50SAW                        ' Classe contente tutte le informazioni per configurare l'AT50SAW
    ''' <summary>
    ''' A second field of the same type as AT50SAW. Whether the two refer to separate objects
    ''' depends on how they are assigned, because a class reference assignment copies the reference
    ''' and not the data.
    ''' </summary>
    Public AT50COPY As CFGAT50SAW                       ' Classe contente tutte le informazioni per configurare l'AT50SAW per la copia
    ''' <summary>
    ''' Declared As Object, so calls made through it are late-bound, and Option Strict On would
    ''' reject them.
    ''' </summary>
    Private element As Object                           ' Oggetto

    ''' <summary>
    ''' A public parameterless constructor lets the Windows Forms designer create the form. Code
    ''' that uses the controls belongs after the InitializeComponent call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
