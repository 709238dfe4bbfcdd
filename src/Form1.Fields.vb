' Holds the shared state for a form that scans text log lines, with no executable logic apart from
' one key handler. The tag strings are built once, at type initialization, from short marker
' pieces and default phrases, and their fallback copies are taken at the same time. A set of
' "current" fields, five three-dimensional string tables, an export buffer, keyword slots and
' colour settings hold data that other parts of the form read and write. Because every field is
' Shared, all Form1 instances see one copy of each. The only behaviour is the KeyUp handler, which
' keeps the escaping flag in step with the last key released.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts empty and, being Shared, holds one path for every instance of the form.
    ''' </summary>
    Public Shared LogPath As String = ""

    'A matter of convenience...
    Private Shared logDirs() As String =
{"C:\Program Files\Sony\EverQuest II\logs",
 "D:\Program Files\Sony\EverQuest II\logs",
 "E:\Program Files\Sony\EverQuest II\logs",
 "C:\Users\Public\Sony Online Entertainment\Installed Games\EverQuest II\logs",
 "D:\Users\Public\Sony Online Entertainment\Installed Games\EverQuest II\logs",
 "E:\Users\Public\Sony Online Entertainment\Installed Games\EverQuest II\logs",
 "C:\Users\Public\Sony Online Entertainment\Installed Games\EverQuest II Extended\logs",
 "D:\Users\Public\Sony Online Entertainment\Installed Games\EverQuest II Extended\logs",
 "E:\Users\Public\Sony Online Entertainment\Installed Games\EverQuest II Extended\logs"}

    ''' <summary>
    ''' INV1 to INV5 have no declared type, so they hold their strings as Object. Joining them with
    ''' &amp; still yields plain strings for the search tags below.
    ''' </summary>
    Public Shared INV1 = "] "
    Public Shared INV2 = " '"
    Public Shared INV3 = "' "
    Public Shared INV4 = "\/a "
    Public Shared INV5 = " "

    ' Logging tags
    Public Shared dTag_Logging1 As String = "Logging to"
    Public Shared dTag_Logging2 As String = "is now *ON*"
    Public Shared dTag_Found1 As String = "Found"
    Public Shared dTag_Found2 As String = "in"

    ' Fallback values for a revert to defaults
    Public Shared defTag_Logging1 As String = dTag_Logging1
    ''' <summary>
    ''' Shared initializers run in declaration order, so these fallbacks take the dTag values as
    ''' first assigned. Strings are immutable, so reassigning a dTag field later leaves its fallback
    ''' unchanged.
    ''' </summary>
    Public Shared defTag_Logging2 As String = dTag_Logging2
    Public Shared defTag_Found1 As String = dTag_Found1
    Public Shared defTag_Found2 As String = dTag_Found2

    ' All-purpose searching tags
    Public Shared sTag_Logging1 As String = INV1 & dTag_Logging1 & INV2
    ''' <summary>
    ''' With INV1 this gives "] Logging to '" above and "' is now *ON*" here. Text lying between the
    ''' two tags in a line therefore sits inside the quote marks.
    ''' </summary>
    Public Shared sTag_Logging2 As String = INV3 & dTag_Logging2
    ''' <summary>
    ''' These give "] Found " and "\/a in ". All four search tags are built once, at initialization,
    ''' and changing a dTag field afterwards does not rebuild them.
    ''' </summary>
    Public Shared sTag_Found1 As String = INV1 & dTag_Found1 & INV5
    Public Shared sTag_Found2 As String = INV4 & dTag_Found2 & INV5

    ''' <summary>
    ''' These fields start at zero or empty. They are shared, so each reader sees whatever value the
    ''' last writer left.
    ''' </summary>
    Private Shared iTag As Integer = 0

    Private Shared curHiNode As Long = 0
    Private Shared curSvr As String = ""
    Private Shared curChar As String = ""
    Private Shared curCont As String = ""
    Private Shared curBag As String = ""
    Private Shared curSlot As String = ""
    Private Shared logLine As String = ""
    Private Shared matchCount As Integer = 0

    ''' <summary>
    ''' The export buffer starts empty, and CSVformat is off until something sets it.
    ''' </summary>
    Public Shared exportResults As String = ""
    Public Shared CSVformat As Boolean = False

    ''' <summary>
    ''' VB array bounds are upper indices, so Chara has 9×1×65 slots and Inven has 9×7×65. Bank,
    ''' SBank and Vault follow the same rule with 13, 9 and 7 in the middle dimension.
    ''' </summary>
    Private Shared Chara(8, 0, 64) As String
    Private Shared Inven(8, 6, 64) As String
    Private Shared Bank(8, 12, 64) As String
    Private Shared SBank(8, 8, 64) As String
    Private Shared Vault(8, 6, 64) As String

    Public Shared ToolTipMain As New ToolTip()

    Public Shared TextLogPath As String = ""
    ''' <summary>
    ''' CHT1 holds the same text as INV4.
    ''' </summary>
    Private Shared CHT1 As String = "\/a "
    Private Shared CHT2 As String = " \a"
    Private Shared CHT3 As String = " '"
    Private Shared CHT4 As String = "\a"

    'LootLit default filters
    Public Shared defaultFilters As String = "0|You say,|You say to|You say in|You tell|You say to the group|You say to the raid party|You say to the guild|You say to the officers|You say out of character,|You shout,|You shout in|You tell|You have joined|You have left|says,|says to you,|tells you,|says to the group|says to the raid party,|says to the guild,|says to the officers,|says out of character,|shouts,|shouts in|tells|looted|loots|looted the Fabled|You loot|bank transaction|You currently have|in the bank now|in bank now|in the shared bank now|You bought|\#FFFFFF\aITEM|Starting broker transaction with|earned through consigned sales.|You buy|You sell|You gain|You are now level|Your tradeskill level is now|has attained level|Your debt was reduced by|You get better at|You have discovered|You discovered|earned the achievement|You mine|You gather|You forest|You acquire|You fish|You failed to mine|You failed to gather|You failed to forest|You failed to trap|You failed to fish|You found|You added:|is ready to turn in for a reward|You completed|Random:|has logged in|has logged out|seconds to prepare your camp|You have entered|You have killed|has killed|from pain and suffering|ITEM|You have found a rare item|You make a bountiful harvest|You receive|looted the Legendary|Now rolling on|chose NEED|chose GREED|choose NEED|choose GREED|chooses GREED|win the lotto for|wins the lotto for|chooses NEED"

    ''' <summary>
    ''' This is a fixed number, not counted from defaultFilters, so editing the filter list does not
    ''' change it.
    ''' </summary>
    Public Shared numTextFilters As Integer = 85

    Private Shared s_KeyWord0 As String = ""
    Private Shared s_KeyWord1 As String = ""
    Private Shared s_KeyWord2 As String = ""
    Private Shared s_KeyWord3 As String = ""

    ''' <summary>
    ''' Every colour, including the background and highlight, starts as White until it is
    ''' reassigned.
    ''' </summary>
    Private Shared c_SayFromYou As Color = Color.White
    Private Shared c_Say As Color = Color.White
    Private Shared c_TellsFromYou As Color = Color.White
    Private Shared c_Tells As Color = Color.White
    Private Shared c_RaidChatFromYou As Color = Color.White
    Private Shared c_RaidChat As Color = Color.White
    Private Shared c_GroupChatFromYou As Color = Color.White
    Private Shared c_GroupChat As Color = Color.White
    Private Shared c_GuildChatFromYou As Color = Color.White
    Private Shared c_GuildChat As Color = Color.White
    Private Shared c_OfficerFromYou As Color = Color.White
    Private Shared c_Officer As Color = Color.White
    Private Shared c_ShoutFromYou As Color = Color.White
    Private Shared c_Shout As Color = Color.White
    Private Shared c_OOCFromYou As Color = Color.White
    Private Shared c_OOC As Color = Color.White
    Private Shared c_ChannelFromYou As Color = Color.White
    Private Shared c_Channel As Color = Color.White
    Private Shared c_Broker As Color = Color.White
    Private Shared c_Vendor As Color = Color.White
    Private Shared c_XP As Color = Color.White
    Private Shared c_Harvest As Color = Color.White
    Private Shared c_Collect As Color = Color.White
    Private Shared c_Skillup As Color = Color.White
    Private Shared c_Disco As Color = Color.White
    Private Shared c_Random As Color = Color.White
    Private Shared c_Achieve As Color = Color.White
    Private Shared c_Loot As Color = Color.White
    Private Shared c_Banking As Color = Color.White
    Private Shared c_Login As Color = Color.White
    Private Shared c_Zoning As Color = Color.White
    Private Shared c_Death As Color = Color.White
    Private Shared c_Key1 As Color = Color.White
    Private Shared c_Key2 As Color = Color.White
    Private Shared c_Key3 As Color = Color.White
    Private Shared c_Background As Color = Color.White
    Private Shared c_Hilite As Color = Color.White

    Private Shared escaping As Boolean = False

    ''' <summary>
    ''' Only the last key released matters: Escape sets the flag, and any other key clears it again.
    ''' </summary>
    Private Sub Me_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            escaping = True
        Else
            escaping = False
        End If
    End Sub

End Class
