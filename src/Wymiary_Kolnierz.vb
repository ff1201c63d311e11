' Windows Forms dialog class built with the designer: it declares the controls for the K and D
' inputs, a picture group, a material group (type, elongation, Rm, standard, name and two RP
' values) and OK/NO buttons. It also holds public string fields for sender and event tags and
' three item-type tags. The constructor builds the controls, and Dispose releases them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Wymiary_Kolnierz
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that handlers written with a Handles clause can attach to these
    ''' controls' events.
    ''' </summary>
    Friend WithEvents TextBox_K As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_D As System.Windows.Forms.TextBox
    Friend WithEvents Label_K As System.Windows.Forms.Label
    Friend WithEvents Label_D As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Picture As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox_Flange As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox_Material As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_AElongation As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_MaterialType As System.Windows.Forms.ComboBox
    Friend WithEvents Label_AElongation As System.Windows.Forms.Label
    Friend WithEvents Label_MaterialType As System.Windows.Forms.Label
    Friend WithEvents TextBox_Rm As System.Windows.Forms.TextBox
    Friend WithEvents Label_Rm As System.Windows.Forms.Label
    Friend WithEvents Button_MaterialStandard As System.Windows.Forms.Button
    Friend WithEvents TextBox_RPObliczeniowa As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RPPokojowa As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_MaterialName As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_MaterialStandard As System.Windows.Forms.TextBox
    Friend WithEvents Label_RPObliczeniowa As System.Windows.Forms.Label
    Friend WithEvents Label_RPPokojowa As System.Windows.Forms.Label
    Friend WithEvents Label_MaterialName As System.Windows.Forms.Label
    Friend WithEvents Label_MaterialStandard As System.Windows.Forms.Label
    Friend WithEvents PictureBox_Face As System.Windows.Forms.PictureBox
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_NO As System.Windows.Forms.Button

#Region "DECLARATIONS"
    ''' <summary>
    ''' Form_Event and Form_Sender start empty, and any caller can read or assign them because they
    ''' are public.
    ''' </summary>
    Public Form_Event As String = ""
    ''' <summary>
    ''' Holds this class's own name as text, by default "Wymiary_Kolnierz".
    ''' </summary>
    Public MeToForm_Sender As String = "Wymiary_Kolnierz"
    Public Form_Sender As String = ""
    Public Item_Type_01 As String = "TYPE_01"
    Public Item_Type_11 As String = "TYPE_11"
    Public Item_Type_05 As String = "TYPE_05"
    Const MaxText As Integer = 20
#End Region

#Region "FORM CONSTRUCTOR"
    ''' <summary>
    ''' InitializeComponent must run first, because every control field stays Nothing until it has
    ''' run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' Components are disposed only on an explicit Dispose call and only if the container
            ' exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
