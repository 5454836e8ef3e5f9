' Partial lets this declaration merge with any other Partial declaration of Actor in the project
' into a single Form subclass.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Actor
    Inherits System.Windows.Forms.Form

    Private retrieve As Boolean
    Private rom As String
    ''' <summary>
    ''' VB array bounds are inclusive, so endian(1) holds two bytes, indexes 0 and 1.
    ''' </summary>
    Private endian(1) As Byte
    ''' <summary>
    ''' Application.StartupPath is the folder of the running executable, so settings are read
    ''' relative to the program's location rather than the current working directory.
    ''' </summary>
    Private zedir As String = Application.StartupPath
    Private actorvar1 As Byte
    Private actorvar2 As Byte
    Private actorgr1 As Byte
    Private actorgr2 As Byte
    Private actorno1 As Byte
    Private actorno2 As Byte
    Private patchtest As Byte
    Private check As Bitmap = My.Resources.check1
    Private good As Boolean
    Private workname As String
    ''' <summary>
    ''' Field initializers run in declaration order, so zedir is already set when this path is
    ''' built; moving this line above zedir would build the path from an empty string.
    ''' </summary>
    Private inifile As New iniwriter(zedir + "/zeldaedit.ini")

    ''' <summary>
    ''' VB runs all field initializers before this body, so zedir, check and inifile are ready
    ''' before InitializeComponent creates the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is disposed only on an explicit Dispose call, not from finalization; it stays
        ' Nothing unless the designer created components that need it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is set, so the form's window handle is
        ' released on both paths.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with Handles attach to these controls' events; Friend
    ''' exposes each control to other code in the same assembly.
    ''' </summary>
    Friend WithEvents KakarikoVillageHyruleanGuardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByteswapperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KakarikoGraveyardSquareSignpostToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SacredForestMeadowLastMoblinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CraterWarpPadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GreatFairysFountain1GreatFairyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsideTheDekuTreeDekuBabaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZorasRiverBrownBoulderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestRoom119ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GerudoValleyWhiteClothedGerudoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HauntedWastelandCarpetManToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesertColossusWarpPadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActorPositionerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoronCity3SidedStatueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DampesGraveDampeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents RetrieveActorDataFromROMWhenSelectingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lr As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents EnvironmentModifierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents RecentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreStalfosBossRoom120ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestMap118OcarinaPedestalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StrongboxWarpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
