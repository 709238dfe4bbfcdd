Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Achieve() As Boolean
            Get
                Return CType(Me("Achieve"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Achieve") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property AutoLoadList() As String
            Get
                Return CType(Me("AutoLoadList"), String)
            End Get
            Set(ByVal value As String)
                Me("AutoLoadList") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Banking() As Boolean
            Get
                Return CType(Me("Banking"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Banking") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Broker() As Boolean
            Get
                Return CType(Me("Broker"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Broker") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("50, 50")> _
        Public Property BrowserLoc() As Global.System.Drawing.Point
            Get
                Return CType(Me("BrowserLoc"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("BrowserLoc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("800, 600")> _
        Public Property BrowserSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("BrowserSize"), Global.System.Drawing.Size)
            End Get
            Set(ByVal value As Global.System.Drawing.Size)
                Me("BrowserSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cAchieve() As Global.System.Drawing.Color
            Get
                Return CType(Me("cAchieve"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cAchieve") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cBackground() As Global.System.Drawing.Color
            Get
                Return CType(Me("cBackground"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cBackground") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cBanking() As Global.System.Drawing.Color
            Get
                Return CType(Me("cBanking"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cBanking") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cBroker() As Global.System.Drawing.Color
            Get
                Return CType(Me("cBroker"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cBroker") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cChannel() As Global.System.Drawing.Color
            Get
                Return CType(Me("cChannel"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cChannel") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cChannelFromYou() As Global.System.Drawing.Color
            Get
                Return CType(Me("cChannelFromYou"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cChannelFromYou") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cCollect() As Global.System.Drawing.Color
            Get
                Return CType(Me("cCollect"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cCollect") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cDeath() As Global.System.Drawing.Color
            Get
                Return CType(Me("cDeath"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cDeath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cDisco() As Global.System.Drawing.Color
            Get
                Return CType(Me("cDisco"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cDisco") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cGroupChat() As Global.System.Drawing.Color
            Get
                Return CType(Me("cGroupChat"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cGroupChat") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cGroupChatFromYou() As Global.System.Drawing.Color
            Get
                Return CType(Me("cGroupChatFromYou"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cGroupChatFromYou") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cGuildChat() As Global.System.Drawing.Color
            Get
                Return CType(Me("cGuildChat"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cGuildChat") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cGuildChatFromYou() As Global.System.Drawing.Color
            Get
                Return CType(Me("cGuildChatFromYou"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cGuildChatFromYou") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Channel() As Boolean
            Get
                Return CType(Me("Channel"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Channel") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property ChannelFromYou() As Boolean
            Get
                Return CType(Me("ChannelFromYou"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ChannelFromYou") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cHarvest() As Global.System.Drawing.Color
            Get
                Return CType(Me("cHarvest"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cHarvest") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property CheckAutoLoad() As Boolean
            Get
                Return CType(Me("CheckAutoLoad"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CheckAutoLoad") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property CheckBag() As Boolean
            Get
                Return CType(Me("CheckBag"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CheckBag") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property CheckBagName() As Boolean
            Get
                Return CType(Me("CheckBagName"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CheckBagName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property CheckChar() As Boolean
            Get
                Return CType(Me("CheckChar"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CheckChar") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property CheckCont() As Boolean
            Get
                Return CType(Me("CheckCont"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CheckCont") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property CheckDateStamp() As Boolean
            Get
                Return CType(Me("CheckDateStamp"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CheckDateStamp") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property CheckItemCount() As Boolean
            Get
                Return CType(Me("CheckItemCount"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CheckItemCount") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CheckPrune() As Boolean
            Get
                Return CType(Me("CheckPrune"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CheckPrune") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property CheckSlot() As Boolean
            Get
                Return CType(Me("CheckSlot"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CheckSlot") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property CheckSvr() As Boolean
            Get
                Return CType(Me("CheckSvr"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CheckSvr") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cHilite() As Global.System.Drawing.Color
            Get
                Return CType(Me("cHilite"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cHilite") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cKey1() As Global.System.Drawing.Color
            Get
                Return CType(Me("cKey1"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cKey1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cKey2() As Global.System.Drawing.Color
            Get
                Return CType(Me("cKey2"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cKey2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cKey3() As Global.System.Drawing.Color
            Get
                Return CType(Me("cKey3"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cKey3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cLogin() As Global.System.Drawing.Color
            Get
                Return CType(Me("cLogin"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cLogin") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cLoot() As Global.System.Drawing.Color
            Get
                Return CType(Me("cLoot"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cLoot") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cOfficer() As Global.System.Drawing.Color
            Get
                Return CType(Me("cOfficer"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cOfficer") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cOfficerFromYou() As Global.System.Drawing.Color
            Get
                Return CType(Me("cOfficerFromYou"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cOfficerFromYou") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Collect() As Boolean
            Get
                Return CType(Me("Collect"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Collect") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cOOC() As Global.System.Drawing.Color
            Get
                Return CType(Me("cOOC"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cOOC") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cOOCFromYou() As Global.System.Drawing.Color
            Get
                Return CType(Me("cOOCFromYou"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cOOCFromYou") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cRaidChat() As Global.System.Drawing.Color
            Get
                Return CType(Me("cRaidChat"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cRaidChat") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cRaidChatFromYou() As Global.System.Drawing.Color
            Get
                Return CType(Me("cRaidChatFromYou"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cRaidChatFromYou") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cRandom() As Global.System.Drawing.Color
            Get
                Return CType(Me("cRandom"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cRandom") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cSay() As Global.System.Drawing.Color
            Get
                Return CType(Me("cSay"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cSay") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cSayFromYou() As Global.System.Drawing.Color
            Get
                Return CType(Me("cSayFromYou"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cSayFromYou") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cShout() As Global.System.Drawing.Color
            Get
                Return CType(Me("cShout"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cShout") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cShoutFromYou() As Global.System.Drawing.Color
            Get
                Return CType(Me("cShoutFromYou"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cShoutFromYou") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cSkillup() As Global.System.Drawing.Color
            Get
                Return CType(Me("cSkillup"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cSkillup") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CSVformat() As Boolean
            Get
                Return CType(Me("CSVformat"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CSVformat") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute(",")> _
        Public Property CSVSeparator() As String
            Get
                Return CType(Me("CSVSeparator"), String)
            End Get
            Set(ByVal value As String)
                Me("CSVSeparator") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cTells() As Global.System.Drawing.Color
            Get
                Return CType(Me("cTells"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cTells") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cTellsFromYou() As Global.System.Drawing.Color
            Get
                Return CType(Me("cTellsFromYou"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cTellsFromYou") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property CurTab() As Integer
            Get
                Return CType(Me("CurTab"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("CurTab") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cVendor() As Global.System.Drawing.Color
            Get
                Return CType(Me("cVendor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cVendor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cXP() As Global.System.Drawing.Color
            Get
                Return CType(Me("cXP"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cXP") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cZoning() As Global.System.Drawing.Color
            Get
                Return CType(Me("cZoning"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("cZoning") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DateStamp() As Boolean
            Get
                Return CType(Me("DateStamp"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DateStamp") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property DateString() As Boolean
            Get
                Return CType(Me("DateString"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DateString") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Death() As Boolean
            Get
                Return CType(Me("Death"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Death") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Disco() As Boolean
            Get
                Return CType(Me("Disco"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Disco") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DontShowSplitSuggestion() As Boolean
            Get
                Return CType(Me("DontShowSplitSuggestion"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DontShowSplitSuggestion") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property dTag_Found1() As String
            Get
                Return CType(Me("dTag_Found1"), String)
            End Get
            Set(ByVal value As String)
                Me("dTag_Found1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property dTag_Found2() As String
            Get
                Return CType(Me("dTag_Found2"), String)
            End Get
            Set(ByVal value As String)
                Me("dTag_Found2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property dTag_Logging1() As String
            Get
                Return CType(Me("dTag_Logging1"), String)
            End Get
            Set(ByVal value As String)
                Me("dTag_Logging1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property dTag_Logging2() As String
            Get
                Return CType(Me("dTag_Logging2"), String)
            End Get
            Set(ByVal value As String)
                Me("dTag_Logging2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property filters() As String
            Get
                Return CType(Me("filters"), String)
            End Get
            Set(ByVal value As String)
                Me("filters") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("50, 50")> _
        Public Property Form1Loc() As Global.System.Drawing.Point
            Get
                Return CType(Me("Form1Loc"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("Form1Loc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("640, 710")> _
        Public Property Form1Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("Form1Size"), Global.System.Drawing.Size)
            End Get
            Set(ByVal value As Global.System.Drawing.Size)
                Me("Form1Size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property GroupChat() As Boolean
            Get
                Return CType(Me("GroupChat"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("GroupChat") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property GroupChatFromYou() As Boolean
            Get
                Return CType(Me("GroupChatFromYou"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("GroupChatFromYou") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property GuildChat() As Boolean
            Get
                Return CType(Me("GuildChat"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("GuildChat") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property GuildChatFromYou() As Boolean
            Get
                Return CType(Me("GuildChatFromYou"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("GuildChatFromYou") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Harvest() As Boolean
            Get
                Return CType(Me("Harvest"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Harvest") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Key1() As Boolean
            Get
                Return CType(Me("Key1"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Key1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Key2() As Boolean
            Get
                Return CType(Me("Key2"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Key2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Key3() As Boolean
            Get
                Return CType(Me("Key3"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Key3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Login() As Boolean
            Get
                Return CType(Me("Login"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Login") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LogPath() As String
            Get
                Return CType(Me("LogPath"), String)
            End Get
            Set(ByVal value As String)
                Me("LogPath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Loot() As Boolean
            Get
                Return CType(Me("Loot"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Loot") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Officer() As Boolean
            Get
                Return CType(Me("Officer"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Officer") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property OfficerFromYou() As Boolean
            Get
                Return CType(Me("OfficerFromYou"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("OfficerFromYou") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property OOC() As Boolean
            Get
                Return CType(Me("OOC"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("OOC") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property OOCFromYou() As Boolean
            Get
                Return CType(Me("OOCFromYou"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("OOCFromYou") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property PaperDolls() As Boolean
            Get
                Return CType(Me("PaperDolls"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PaperDolls") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property RaidChat() As Boolean
            Get
                Return CType(Me("RaidChat"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RaidChat") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property RaidChatFromYou() As Boolean
            Get
                Return CType(Me("RaidChatFromYou"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RaidChatFromYou") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Random() As Boolean
            Get
                Return CType(Me("Random"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Random") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Say() As Boolean
            Get
                Return CType(Me("Say"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Say") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property SayFromYou() As Boolean
            Get
                Return CType(Me("SayFromYou"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SayFromYou") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Shout() As Boolean
            Get
                Return CType(Me("Shout"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Shout") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property ShoutFromYou() As Boolean
            Get
                Return CType(Me("ShoutFromYou"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ShoutFromYou") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Skillup() As Boolean
            Get
                Return CType(Me("Skillup"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Skillup") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("4")> _
        Public Property TabSpaces() As Integer
            Get
                Return CType(Me("TabSpaces"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TabSpaces") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Tells() As Boolean
            Get
                Return CType(Me("Tells"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Tells") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property TellsFromYou() As Boolean
            Get
                Return CType(Me("TellsFromYou"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("TellsFromYou") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif, 8.25pt")> _
        Public Property TextLogFont() As Global.System.Drawing.Font
            Get
                Return CType(Me("TextLogFont"), Global.System.Drawing.Font)
            End Get
            Set(ByVal value As Global.System.Drawing.Font)
                Me("TextLogFont") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property TextLogPath() As String
            Get
                Return CType(Me("TextLogPath"), String)
            End Get
            Set(ByVal value As String)
                Me("TextLogPath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property TextSetupOnce() As Boolean
            Get
                Return CType(Me("TextSetupOnce"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("TextSetupOnce") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Vendor() As Boolean
            Get
                Return CType(Me("Vendor"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Vendor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property WarnedOnce() As Boolean
            Get
                Return CType(Me("WarnedOnce"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("WarnedOnce") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property XP() As Boolean
            Get
                Return CType(Me("XP"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("XP") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Zoning() As Boolean
            Get
                Return CType(Me("Zoning"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Zoning") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.PelleNo.My.MySettings
            Get
                Return Global.PelleNo.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
