' Declares the main window's controls: picture boxes named for persona, vault, bank and pic_SBank,
' a tree view, a paper doll picture, grids of numbered Show labels, search, export, settings and
' help buttons, file and folder dialogs, and a context menu with a remove-character item. Integer
' constants give codes for five containers, 35 equipment slots whose order matches the
' colon-separated InvenSlots names, and 85 message categories. Two shared string arrays hold state
' common to every Form1 instance. The constructor builds the controls through InitializeComponent,
' and Dispose releases the component container before the base form is disposed.
Imports System.Timers

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses. Each field
    ''' is Nothing until InitializeComponent assigns it, so no code should reach these controls
    ''' before the constructor has run.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pic_Persona As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Vault As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Bank As System.Windows.Forms.PictureBox
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ExpandLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' The Show labels form four numbered groups: 0100–0105 (six), 0200–0211 (twelve), 0300–0307
    ''' (eight) and 0400–0405 (six), plus XShow0000. They are not declared in numeric order, since
    ''' 0207 comes before 0204, so code that walks them should go by name rather than by declaration
    ''' position.
    ''' </summary>
    Friend WithEvents Show0200 As System.Windows.Forms.Label
    Friend WithEvents Show0201 As System.Windows.Forms.Label
    Friend WithEvents Show0202 As System.Windows.Forms.Label
    Friend WithEvents Show0203 As System.Windows.Forms.Label
    Friend WithEvents Show0207 As System.Windows.Forms.Label
    Friend WithEvents Show0206 As System.Windows.Forms.Label
    Friend WithEvents Show0205 As System.Windows.Forms.Label
    Friend WithEvents Show0204 As System.Windows.Forms.Label
    Friend WithEvents Show0211 As System.Windows.Forms.Label
    Friend WithEvents Show0210 As System.Windows.Forms.Label
    Friend WithEvents Show0209 As System.Windows.Forms.Label
    Friend WithEvents Show0208 As System.Windows.Forms.Label
    Friend WithEvents Show0300 As System.Windows.Forms.Label
    Friend WithEvents Show0301 As System.Windows.Forms.Label
    Friend WithEvents Show0302 As System.Windows.Forms.Label
    Friend WithEvents Show0303 As System.Windows.Forms.Label
    Friend WithEvents Show0304 As System.Windows.Forms.Label
    Friend WithEvents Show0305 As System.Windows.Forms.Label
    Friend WithEvents Show0306 As System.Windows.Forms.Label
    Friend WithEvents Show0307 As System.Windows.Forms.Label
    Friend WithEvents Show0400 As System.Windows.Forms.Label
    Friend WithEvents Show0401 As System.Windows.Forms.Label
    Friend WithEvents Show0402 As System.Windows.Forms.Label
    Friend WithEvents Show0403 As System.Windows.Forms.Label
    Friend WithEvents Show0404 As System.Windows.Forms.Label
    Friend WithEvents Show0405 As System.Windows.Forms.Label
    Friend WithEvents Show0100 As System.Windows.Forms.Label
    Friend WithEvents Show0101 As System.Windows.Forms.Label
    Friend WithEvents Show0102 As System.Windows.Forms.Label
    Friend WithEvents Show0103 As System.Windows.Forms.Label
    Friend WithEvents Show0104 As System.Windows.Forms.Label
    Friend WithEvents Show0105 As System.Windows.Forms.Label
    Friend WithEvents XShow0000 As System.Windows.Forms.Label
    Friend WithEvents SearchText As System.Windows.Forms.TextBox
    Friend WithEvents SearchButton As System.Windows.Forms.Button
    Friend WithEvents BankBkg As System.Windows.Forms.Label
    Friend WithEvents pic_SBank As System.Windows.Forms.PictureBox
    Friend WithEvents ClearSearch As System.Windows.Forms.Button
    Friend WithEvents SearchStatus As System.Windows.Forms.Label
    Friend WithEvents ExportButton As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

    Friend WithEvents HelpBtn As System.Windows.Forms.Button

    Friend WithEvents SettingsButton As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RemoveCharacterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents PaperDoll As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Shared, so one array serves every Form1 instance. It starts as Nothing, so any code that
    ''' reads it must run after something has assigned it.
    ''' </summary>
    Private Shared DiskChar() As String

    ''' <summary>
    ''' The five container codes are 0 through 4 with no gaps, so together they can also index a
    ''' five-element array.
    ''' </summary>
    Private Const Chara_ As Integer = 0
    Private Const Inven_ As Integer = 1
    Private Const Bank_ As Integer = 2
    Private Const SBank_ As Integer = 3
    Private Const Vault_ As Integer = 4

    ''' <summary>
    ''' Read as a colon-separated list, the segment at zero-based position n names the slot whose
    ''' constant below is n. For example, Back_ = 24 and segment 24 is "Back". The leading "0" fills
    ''' position zero, so no slot constant uses 0, and the list has 36 segments ending at AppBack_ =
    ''' 35.
    ''' </summary>
    Private Const InvenSlots As String = "0:Head:Shoulder:Chest:Forearms:Hands:Legs:Feet:Food:Drink:Primary:Secondary:Ranged:Ammo:Waist:Wrist1:Wrist2:Finger1:Finger2:Neck:Ear1:Ear2:Charm1:Charm2:Back:Appearance Head:Appearance Shoulder:Appearance Chest:Appearance Forearms:Appearance Hands:Appearance Legs:Appearance Feet:Appearance Primary:Appearance Secondary:Appearance Ranged:Appearance Back"
    Private Const Head_ As Integer = 1
    Private Const Shoulder_ As Integer = 2
    Private Const Chest_ As Integer = 3
    Private Const Forearms_ As Integer = 4
    Private Const Hands_ As Integer = 5
    Private Const Legs_ As Integer = 6
    Private Const Feet_ As Integer = 7
    Private Const Food_ As Integer = 8
    Private Const Drink_ As Integer = 9
    Private Const Primary_ As Integer = 10
    Private Const Secondary_ As Integer = 11
    Private Const Ranged_ As Integer = 12
    Private Const Ammo_ As Integer = 13
    Private Const Waist_ As Integer = 14
    Private Const Wrist1_ As Integer = 15
    Private Const Wrist2_ As Integer = 16
    Private Const Finger1_ As Integer = 17
    Private Const Finger2_ As Integer = 18
    Private Const Neck_ As Integer = 19
    Private Const Ear1_ As Integer = 20
    Private Const Ear2_ As Integer = 21
    Private Const Charm1_ As Integer = 22
    Private Const Charm2_ As Integer = 23
    Private Const Back_ As Integer = 24
    ''' <summary>
    ''' The appearance slots do not keep a fixed offset from the slots they mirror. Head_ through
    ''' Feet_ (1–7) map to 25–31, which is +24, but Primary_ 10 maps to 32 (+22) and Back_ 24 maps
    ''' to 35 (+11). Converting between them therefore needs an explicit mapping, not arithmetic.
    ''' </summary>
    Private Const AppHead_ As Integer = 25
    Private Const AppShoulder_ As Integer = 26
    Private Const AppChest_ As Integer = 27
    Private Const AppForearms_ As Integer = 28
    Private Const AppHands_ As Integer = 29
    Private Const AppLegs_ As Integer = 30
    Private Const AppFeet_ As Integer = 31
    Private Const AppPrimary_ As Integer = 32
    Private Const AppSecondary_ As Integer = 33
    Private Const AppRanged_ As Integer = 34
    Private Const AppBack_ As Integer = 35

    ''' <summary>
    ''' The message category values cover 1 through 85, each used exactly once. Most groups run in
    ''' sequence, but a new category should take 86 so the values stay unique.
    ''' </summary>
    Private Const _SayFromYou1 As Integer = 1
    Private Const _SayFromYou2 As Integer = 2
    Private Const _SayFromYou3 As Integer = 3
    Private Const _TellsFromYou As Integer = 4
    Private Const _GroupChatFromYou As Integer = 5
    Private Const _RaidChatFromYou As Integer = 6
    Private Const _GuildChatFromYou As Integer = 7
    Private Const _OfficerFromYou As Integer = 8
    Private Const _OOCFromYou As Integer = 9
    Private Const _ShoutFromYou1 As Integer = 10
    Private Const _ShoutFromYou2 As Integer = 11
    Private Const _ChannelFromYou1 As Integer = 12
    Private Const _ChannelFromYou2 As Integer = 13
    Private Const _ChannelFromYou3 As Integer = 14
    Private Const _Say1 As Integer = 15
    Private Const _Say2 As Integer = 16
    Private Const _Tells As Integer = 17
    Private Const _GroupChat As Integer = 18
    Private Const _RaidChat As Integer = 19
    Private Const _GuildChat As Integer = 20
    Private Const _Officer As Integer = 21
    Private Const _OOC As Integer = 22
    Private Const _Shout1 As Integer = 23
    Private Const _Shout2 As Integer = 24
    Private Const _Channel As Integer = 25
    Private Const _Loot1 As Integer = 26
    Private Const _Loot2 As Integer = 27
    Private Const _Loot3 As Integer = 28
    Private Const _Loot4 As Integer = 29
    ''' <summary>
    ''' Loot5 and Loot6 sit at 75–76, apart from Loot1–4 at 26–29. In the same way, Harvest11–12 are
    ''' 73–74 and Random2–10 are 77–85. A test such as "between _Loot1 and _Loot4" therefore misses
    ''' these later members, so group membership has to be checked value by value.
    ''' </summary>
    Private Const _Loot5 As Integer = 75
    Private Const _Loot6 As Integer = 76
    Private Const _Banking1 As Integer = 30
    Private Const _Banking2 As Integer = 31
    Private Const _Banking3 As Integer = 32
    Private Const _Banking4 As Integer = 33
    Private Const _Banking5 As Integer = 34
    Private Const _Broker1 As Integer = 35
    Private Const _Broker2 As Integer = 36
    Private Const _Broker3 As Integer = 37
    Private Const _Broker4 As Integer = 38
    Private Const _Vendor1 As Integer = 39
    Private Const _Vendor2 As Integer = 40
    Private Const _XP1 As Integer = 41
    Private Const _XP2 As Integer = 42
    Private Const _XP3 As Integer = 43
    Private Const _XP4 As Integer = 44
    Private Const _XP5 As Integer = 45
    Private Const _Skillup As Integer = 46
    Private Const _Disco1 As Integer = 47
    Private Const _Disco2 As Integer = 48
    Private Const _Achieve As Integer = 49
    Private Const _Harvest1 As Integer = 50
    Private Const _Harvest2 As Integer = 51
    Private Const _Harvest3 As Integer = 52
    Private Const _Harvest4 As Integer = 53
    Private Const _Harvest5 As Integer = 54
    Private Const _Harvest6 As Integer = 55
    Private Const _Harvest7 As Integer = 56
    Private Const _Harvest8 As Integer = 57
    Private Const _Harvest9 As Integer = 58
    Private Const _Harvest10 As Integer = 59
    Private Const _Harvest11 As Integer = 73
    Private Const _Harvest12 As Integer = 74
    Private Const _Collect1 As Integer = 60
    Private Const _Collect2 As Integer = 61
    Private Const _Collect3 As Integer = 62
    Private Const _Collect4 As Integer = 63
    Private Const _Random1 As Integer = 64
    Private Const _Random2 As Integer = 77
    Private Const _Random3 As Integer = 78
    Private Const _Random4 As Integer = 79
    Private Const _Random5 As Integer = 80
    Private Const _Random6 As Integer = 81
    Private Const _Random7 As Integer = 82
    Private Const _Random8 As Integer = 83
    Private Const _Random9 As Integer = 84
    Private Const _Random10 As Integer = 85
    Private Const _Login1 As Integer = 65
    Private Const _Login2 As Integer = 66
    Private Const _Login3 As Integer = 67
    Private Const _Zoning As Integer = 68
    Private Const _Death1 As Integer = 69
    Private Const _Death2 As Integer = 70
    Private Const _Death3 As Integer = 71
    Private Const _ItemLink As Integer = 72

    ''' <summary>
    ''' Public and Shared, so other classes can read or replace this array without a form reference,
    ''' and it is Nothing until first assigned.
    ''' </summary>
    Public Shared filt() As String

    ''' <summary>
    ''' InitializeComponent has to run first so that every WithEvents control field exists before
    ''' any handler or later code uses it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' components is Nothing when the designer registered no components. Calls with
            ' disposing False come from finalization, where managed objects must not be touched,
            ' so only the base class runs then.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
