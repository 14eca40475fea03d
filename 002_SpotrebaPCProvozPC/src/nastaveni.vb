' Designer-generated partial declaration of a Windows Forms settings window: it declares the
' window's controls (Hod/Min combo box pairs, check boxes, buttons, labels, a timer and a file
' dialog) and three public fields filled when an instance is created. The constructor builds the
' controls, and Dispose releases the shared components container before the base form tears down.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class nastaveni
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls through Handles clauses. Reassigning
    ''' a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents CheckBoxUt As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPo As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxNeMin As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxNeHod As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSoMin As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSoHod As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPaMin As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPaHod As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCtMin As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCtHod As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxStMin As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxStHod As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxUtMin As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxUtHod As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPoMin As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPoHod As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonVsechnyDnyStejne As System.Windows.Forms.Button
    Friend WithEvents ButtonIndDny As System.Windows.Forms.Button
    Friend WithEvents CheckBoxRozlisovatJednDnyAnoNe As System.Windows.Forms.CheckBox
    Friend WithEvents LabelRozlisujemeDnyAnoNe As System.Windows.Forms.Label
    Friend WithEvents ButtonZobrazVyuzitiCPU As System.Windows.Forms.Button
    Friend WithEvents CheckBoxKopirovatDBanoNe As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxCestaKopie As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSlozkaKopie As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents LabelPozorNevypinam As System.Windows.Forms.Label
    Friend WithEvents ButtonZmenitRozlisvaniAnoNe As System.Windows.Forms.Button
    Friend WithEvents LabelOtaznikDnu As System.Windows.Forms.Label
    Friend WithEvents TimerBlikaOtaznik As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxJednorazove As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Built by appending a fixed subfolder and file name to the machine-wide common application
    ''' data folder, so every user account on the PC resolves the same path. Nothing here reads or
    ''' writes the file.
    ''' </summary>
    Public cestaSetPCnviSitove As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\setAVP-PCSitove.nvi" '---- cesta k souboru  nastaveni pro vice PC v siti z adresare AppData---
    ''' <summary>
    ''' VB array bounds are inclusive, so this holds 21 elements, indices 0 to 20.
    ''' </summary>
    Public PoleNastaveniSitoveSoubor(20) As String
    ''' <summary>
    ''' Copied once from the main form's settings array when this form is constructed. Later changes
    ''' to element 15 there are not seen here unless this field is reassigned.
    ''' </summary>
    Public DnesIgnorovatVypDatum As String = Form1.PoleNastaveni(15)

    ''' <summary>
    ''' Field initializers such as those above run before InitializeComponent, so they cannot rely
    ''' on any control existing yet.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base form is disposed even if disposing the container
        ' throws.
        Try
            ' When disposing is False, the call comes from the finalizer, and other managed
            ' objects are left alone. The container is Nothing if no component needed one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
