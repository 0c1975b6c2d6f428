' Designer-generated partial form whose fields hold the controls for picking a ship class, two
' sets of eleven numbered options, several check boxes, count inputs, buttons and a file dialog,
' next to untyped catalog lists and one Ship instance that the rest of the class can fill and
' read. The constructor runs InitializeComponent, which is where the controls are created. Dispose
' releases the components container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that methods with Handles clauses on these controls are wired to
    ''' whichever instance the field holds; if the field is reassigned, those handlers move to the
    ''' new control.
    ''' </summary>
    Friend WithEvents TransportClass As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CruiserClass As System.Windows.Forms.RadioButton
    Friend WithEvents LightCruiserClass As System.Windows.Forms.RadioButton
    Friend WithEvents FrigateClass As System.Windows.Forms.RadioButton
    Friend WithEvents CorvetteClass As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Es0 to Es10 and Hp0 to Hp10 make two runs of eleven radio buttons each, with the number as
    ''' the only difference in their names.
    ''' </summary>
    Friend WithEvents Es10 As System.Windows.Forms.RadioButton
    Friend WithEvents Es9 As System.Windows.Forms.RadioButton
    Friend WithEvents Es8 As System.Windows.Forms.RadioButton
    Friend WithEvents Es7 As System.Windows.Forms.RadioButton
    Friend WithEvents Es6 As System.Windows.Forms.RadioButton
    Friend WithEvents Es5 As System.Windows.Forms.RadioButton
    Friend WithEvents Es4 As System.Windows.Forms.RadioButton
    Friend WithEvents Es3 As System.Windows.Forms.RadioButton
    Friend WithEvents Es2 As System.Windows.Forms.RadioButton
    Friend WithEvents Es1 As System.Windows.Forms.RadioButton
    Friend WithEvents Es0 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Hp10 As System.Windows.Forms.RadioButton
    Friend WithEvents Hp9 As System.Windows.Forms.RadioButton
    Friend WithEvents Hp8 As System.Windows.Forms.RadioButton
    Friend WithEvents Hp7 As System.Windows.Forms.RadioButton
    Friend WithEvents Hp6 As System.Windows.Forms.RadioButton
    Friend WithEvents Hp5 As System.Windows.Forms.RadioButton
    Friend WithEvents Hp4 As System.Windows.Forms.RadioButton
    Friend WithEvents Hp3 As System.Windows.Forms.RadioButton
    Friend WithEvents Hp2 As System.Windows.Forms.RadioButton
    Friend WithEvents Hp1 As System.Windows.Forms.RadioButton
    Friend WithEvents Hp0 As System.Windows.Forms.RadioButton
    Friend WithEvents CreateNewShip As System.Windows.Forms.Button
    Friend WithEvents DlT As System.Windows.Forms.CheckBox
    Friend WithEvents BfK As System.Windows.Forms.CheckBox
    Friend WithEvents GrandCruiserClass As System.Windows.Forms.RadioButton
    Friend WithEvents BattleCruiserClass As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MaxPV As System.Windows.Forms.NumericUpDown
    Friend WithEvents NoArmoredProw As System.Windows.Forms.CheckBox
    Friend WithEvents AqHost As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BonusModuleArcheotech As System.Windows.Forms.NumericUpDown
    Friend WithEvents BonusModuleXeno As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NoIndustrial As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ProueTubeOrNova As System.Windows.Forms.RadioButton
    Friend WithEvents ProueTubeOnly As System.Windows.Forms.RadioButton
    Friend WithEvents ProueNovaOnly As System.Windows.Forms.RadioButton
    Friend WithEvents ProueAl As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button

    ''' <summary>
    ''' Dim at class level makes these counters private to the form. Their type comes from the 0
    ''' initializer when Option Infer is on, and is Object otherwise.
    ''' </summary>
    Dim QteArcheotech = 0
    Dim QteXeno = 0
    ''' <summary>
    ''' Field initializers run inside the constructor before InitializeComponent, so every list and
    ''' Ship exists and is never Nothing once the form is built. ArrayList stores Object, so readers
    ''' must cast each element. Being Public, these lists can be reached through any reference to
    ''' the form.
    ''' </summary>
    Public ModuleList As ArrayList = New ArrayList()
    Public WeaponList As ArrayList = New ArrayList()
    Public GeneratorList As ArrayList = New ArrayList()
    Public GellerList As ArrayList = New ArrayList()
    Public BouclierList As ArrayList = New ArrayList()
    Public PasserelleList As ArrayList = New ArrayList()
    Public AtmosphereSystemList As ArrayList = New ArrayList()
    Public QuartiersEquipage As ArrayList = New ArrayList()
    Public Detecteurs As ArrayList = New ArrayList()
    Public WarpGenList As ArrayList = New ArrayList()
    Public SpecialModules As ArrayList = New ArrayList()
    Public ArcheotchModules As ArrayList = New ArrayList()
    Public XenotchModules As ArrayList = New ArrayList()
    Dim Debugging As Boolean = False
    Public Ship As Ship = New Ship

    ''' <summary>
    ''' Code that touches the control fields must run after InitializeComponent, because they stay
    ''' Nothing until it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the container throws.
        Try
            ' components stays Nothing when no component was added to it. disposing is False when
            ' the call comes from finalization, and in that case other managed objects are left
            ' alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
