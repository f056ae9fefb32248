' Shows how many players, sample players, playlists, queries, mixers, filters, users and sample
' banks are in use and compares each count with the limits of six editions. For each category it
' finds the edition that covers the count, and it takes the lowest such edition index as the
' overall requirement. UpdateStats reads the live counts and runs the per-category searches, while
' SetData fills the fixed table of limits. Both run on Load; UpdateStats runs again on every
' visibility change and on each timer tick while the form is shown. Closing only hides the form,
' so this instance and its fields persist between showings. MouseDown handlers record a help topic
' for each region, and the buy links open one purchase page per edition, with the main link routed
' through the edition that UpdateStats stored.
Option Strict Off
Option Explicit On
Imports System.ComponentModel
Partial Public Class frmEditionInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Repaints all seven buy links from the MouseOver flags: a link whose flag is True gets
    ''' HighlightFont and every other link gets NormFont. Each enter or leave handler changes one
    ''' flag and then calls this method. The fonts therefore always match the whole flag array, not
    ''' only the link whose state just changed, and a flag left True keeps its link highlighted.
    ''' </summary>
    Private Sub SetMouseOvers()

        ' Index 0 belongs to the main buy link; indexes 1 to 6 belong to the per-edition buy links
        ' with the same number.
        If MouseOver(0) Then lblBuyMain.Font = HighlightFont Else lblBuyMain.Font = NormFont
        If MouseOver(1) Then lblBuy1.Font = HighlightFont Else lblBuy1.Font = NormFont
        If MouseOver(2) Then lblBuy2.Font = HighlightFont Else lblBuy2.Font = NormFont
        If MouseOver(3) Then lblBuy3.Font = HighlightFont Else lblBuy3.Font = NormFont
        If MouseOver(4) Then lblBuy4.Font = HighlightFont Else lblBuy4.Font = NormFont
        If MouseOver(5) Then lblBuy5.Font = HighlightFont Else lblBuy5.Font = NormFont
        If MouseOver(6) Then lblBuy6.Font = HighlightFont Else lblBuy6.Font = NormFont

    End Sub

    ''' <summary>
    ''' Formats one limit for the table. A value of -1 is shown as "NL" and any other value as its
    ''' digits. Str puts a leading space before non-negative numbers, so Trim is needed: 25 becomes
    ''' " 25" and then "25". Any other negative value keeps its sign, so -3 becomes "-3".
    ''' </summary>
    Private Function EditionStat(ByVal Number As Integer) As String

        ' Only exactly -1 is shown as "NL"; zero comes out as "0".
        If Number = -1 Then EditionStat = "NL" Else EditionStat = Trim(Str(Number))

    End Function

    ''' <summary>
    ''' Fills the fixed limits table. The six edition names become column headers, and for each
    ''' edition 1 to 6 its limit in each of the eight categories is formatted through EditionStat.
    ''' It reads only the Edition arrays and none of the live counts, and in this file it is called
    ''' only from Load, so the table is not refreshed by the timer or by visibility changes.
    ''' </summary>
    Private Sub SetData()

        ' Edition indexes run from 1 to 6 here; index 0 is not shown in the table, although
        ' UpdateStats can display EditionNames(0).
        lblEdition1.Text = EditionNames(1)
        lblEdition2.Text = EditionNames(2)
        lblEdition3.Text = EditionNames(3)
        lblEdition4.Text = EditionNames(4)
        lblEdition5.Text = EditionNames(5)
        lblEdition6.Text = EditionNames(6)

        ' Each row of eight assignments repeats this pattern for one edition; the label number in
        ' each name equals the index passed to every array in that row.
        lbl1Players.Text = EditionStat(EditionPlayer(1))
        lbl1SamplePlayers.Text = EditionStat(EditionSamplePlayer(1))
        lbl1Playlists.Text = EditionStat(EditionPlaylist(1))
        lbl1Queries.Text = EditionStat(EditionQuery(1))
        lbl1Mixers.Text = EditionStat(EditionMixer(1))
        lbl1Filters.Text = EditionStat(EditionFilter(1))
        lbl1Users.Text = EditionStat(EditionUser(1))
        ' The sample bank limit is listed in the table, and UpdateStats checks it against
        ' Setting(71), not against a counted value.
        lbl1SampleBanks.Text = EditionStat(EditionSampleBanks(1))

        lbl2Players.Text = EditionStat(EditionPlayer(2))
        lbl2SamplePlayers.Text = EditionStat(EditionSamplePlayer(2))
        lbl2Playlists.Text = EditionStat(EditionPlaylist(2))
        lbl2Queries.Text = EditionStat(EditionQuery(2))
        lbl2Mixers.Text = EditionStat(EditionMixer(2))
        lbl2Filters.Text = EditionStat(EditionFilter(2))
        lbl2Users.Text = EditionStat(EditionUser(2))
        lbl2SampleBanks.Text = EditionStat(EditionSampleBanks(2))

        lbl3Players.Text = EditionStat(EditionPlayer(3))
        lbl3SamplePlayers.Text = EditionStat(EditionSamplePlayer(3))
        lbl3Playlists.Text = EditionStat(EditionPlaylist(3))
        lbl3Queries.Text = EditionStat(EditionQuery(3))
        lbl3Mixers.Text = EditionStat(EditionMixer(3))
        lbl3Filters.Text = EditionStat(EditionFilter(3))
        lbl3Users.Text = EditionStat(EditionUser(3))
        lbl3SampleBanks.Text = EditionStat(EditionSampleBanks(3))

        lbl4Players.Text = EditionStat(EditionPlayer(4))
        lbl4SamplePlayers.Text = EditionStat(EditionSamplePlayer(4))
        lbl4Playlists.Text = EditionStat(EditionPlaylist(4))
        lbl4Queries.Text = EditionStat(EditionQuery(4))
        lbl4Mixers.Text = EditionStat(EditionMixer(4))
        lbl4Filters.Text = EditionStat(EditionFilter(4))
        lbl4Users.Text = EditionStat(EditionUser(4))
        lbl4SampleBanks.Text = EditionStat(EditionSampleBanks(4))

        lbl5Players.Text = EditionStat(EditionPlayer(5))
        lbl5SamplePlayers.Text = EditionStat(EditionSamplePlayer(5))
        lbl5Playlists.Text = EditionStat(EditionPlaylist(5))
        lbl5Queries.Text = EditionStat(EditionQuery(5))
        lbl5Mixers.Text = EditionStat(EditionMixer(5))
        lbl5Filters.Text = EditionStat(EditionFilter(5))
        lbl5Users.Text = EditionStat(EditionUser(5))
        lbl5SampleBanks.Text = EditionStat(EditionSampleBanks(5))

        lbl6Players.Text = EditionStat(EditionPlayer(6))
        lbl6SamplePlayers.Text = EditionStat(EditionSamplePlayer(6))
        lbl6Playlists.Text = EditionStat(EditionPlaylist(6))
        lbl6Queries.Text = EditionStat(EditionQuery(6))
        lbl6Mixers.Text = EditionStat(EditionMixer(6))
        lbl6Filters.Text = EditionStat(EditionFilter(6))
        lbl6Users.Text = EditionStat(EditionUser(6))
        lbl6SampleBanks.Text = EditionStat(EditionSampleBanks(6))

    End Sub

    ''' <summary>
    ''' Reads the current count of each category and shows it. For each category it then searches
    ''' for the edition whose limit covers that count, and finally it shows the smallest of those
    ''' edition indexes as the main edition. The counts go into form-level fields, not locals, so
    ''' they keep their values after this method returns. The chosen main edition is stored in
    ''' EditionRequired, which lblBuyMain_LinkClicked reads later.
    ''' </summary>
    Private Sub UpdateStats()

        Dim tmpMainEdition, tmpCurrEdition As Integer
        Dim Users As ArrayList

        ' Starts above every index a search loop can leave (0 to 6), so the first category's
        ' result always replaces it and 99 never reaches the label. For example, if players need
        ' edition 4 and filters need edition 2, the value falls to 4 and then to 2.
        tmpMainEdition = 99

        ' Each count is shown with CStr, so zero appears as "0" and never as "NL"; "NL" appears
        ' only in the limits table.
        PlayerCount = Window.CountPlayers
        lblPlayer.Text = CStr(PlayerCount)

        SamplePlayerCount = Window.CountSamplePlayers
        lblSamplePlayer.Text = CStr(SamplePlayerCount)

        PlaylistCount = Window.CountPlaylists
        lblPlaylist.Text = CStr(PlaylistCount)

        QueryCount = Window.CountQueries
        lblQuery.Text = CStr(QueryCount)

        MixerCount = Window.CountMixers
        lblMixer.Text = CStr(MixerCount)

        FilterCount = Window.CountFilters
        lblFilter.Text = CStr(FilterCount)

        ' The sample bank figure comes from Setting(71), not from a count, and is assigned without
        ' conversion. Option Strict Off allows this, and the same implicit conversion applies to
        ' the comparison further down.
        lblSampleBank.Text = Setting(71)

        ' Only the number of entries in the returned list is used.
        Users = User.GetUserList(False)
        UserCount = Users.Count
        lblUser.Text = CStr(UserCount)

        ' Walks from edition 6 down to 1 and stops at the first edition whose player limit is at
        ' least the current count, so the highest-numbered edition that fits is chosen. With
        ' limits of 1 for edition 6, 2 for edition 5 and 5 for edition 4, a count of 3 fails at 6
        ' and 5 and stops at 4. A limit of -1 never passes this test for a count of zero or more.
        ' If no edition passes, the loop ends with the counter at 0.
        For tmpCurrEdition = 6 To 1 Step -1
            If PlayerCount <= EditionPlayer(tmpCurrEdition) Then Exit For
        Next
        ' After a loop that found no edition, the counter is 0, so EditionNames(0) is shown for
        ' this category.
        lblPlayerEdition.Text = EditionNames(tmpCurrEdition)
        ' Keeps the lowest edition index seen so far; every category below ends with the same
        ' step, so the order of the eight searches does not change the result.
        If tmpCurrEdition < tmpMainEdition Then tmpMainEdition = tmpCurrEdition

        ' Same downward search against the sample player limits, with the same fall-through to 0.
        For tmpCurrEdition = 6 To 1 Step -1
            If SamplePlayerCount <= EditionSamplePlayer(tmpCurrEdition) Then Exit For
        Next
        lblSamplePlayerEdition.Text = EditionNames(tmpCurrEdition)
        If tmpCurrEdition < tmpMainEdition Then tmpMainEdition = tmpCurrEdition

        ' Same search for playlists.
        For tmpCurrEdition = 6 To 1 Step -1
            If PlaylistCount <= EditionPlaylist(tmpCurrEdition) Then Exit For
        Next
        lblPlaylistEdition.Text = EditionNames(tmpCurrEdition)
        If tmpCurrEdition < tmpMainEdition Then tmpMainEdition = tmpCurrEdition

        ' Same search for queries.
        For tmpCurrEdition = 6 To 1 Step -1
            If QueryCount <= EditionQuery(tmpCurrEdition) Then Exit For
        Next
        lblQueryEdition.Text = EditionNames(tmpCurrEdition)
        If tmpCurrEdition < tmpMainEdition Then tmpMainEdition = tmpCurrEdition

        ' Same search for mixers.
        For tmpCurrEdition = 6 To 1 Step -1
            If MixerCount <= EditionMixer(tmpCurrEdition) Then Exit For
        Next
        lblMixerEdition.Text = EditionNames(tmpCurrEdition)
        If tmpCurrEdition < tmpMainEdition Then tmpMainEdition = tmpCurrEdition

        ' Same search for filters.
        For tmpCurrEdition = 6 To 1 Step -1
            If FilterCount <= EditionFilter(tmpCurrEdition) Then Exit For
        Next
        lblFilterEdition.Text = EditionNames(tmpCurrEdition)
        If tmpCurrEdition < tmpMainEdition Then tmpMainEdition = tmpCurrEdition

        ' Same search for users, using the count taken from the user list above.
        For tmpCurrEdition = 6 To 1 Step -1
            If UserCount <= EditionUser(tmpCurrEdition) Then Exit For
        Next
        lblUserEdition.Text = EditionNames(tmpCurrEdition)
        If tmpCurrEdition < tmpMainEdition Then tmpMainEdition = tmpCurrEdition

        ' Same search, but the count is Setting(71), which Option Strict Off converts implicitly
        ' for the comparison.
        For tmpCurrEdition = 6 To 1 Step -1
            If Setting(71) <= EditionSampleBanks(tmpCurrEdition) Then Exit For
        Next
        lblSampleBankEdition.Text = EditionNames(tmpCurrEdition)
        If tmpCurrEdition < tmpMainEdition Then tmpMainEdition = tmpCurrEdition

        ' Shows the strictest requirement: the smallest edition index across all eight categories.
        ' It is 0 if any category matched no edition.
        lblMainEdition.Text = EditionNames(tmpMainEdition)

        ' Stored for lblBuyMain_LinkClicked, which acts only on 1 to 6. A value of 0 makes the
        ' main buy link do nothing until a later refresh stores a value in range.
        EditionRequired = tmpMainEdition

    End Sub

    ''' <summary>
    ''' Fills both the live counts and the limits table when the form loads. The two calls write to
    ''' different labels.
    ''' </summary>
    Private Sub frmEditionInformation_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        UpdateStats()
        SetData()

    End Sub

    ''' <summary>
    ''' Cancels the close and hides the form instead. The instance, its MouseOver flags and
    ''' EditionRequired stay alive, so the next Show reuses them. The hide also raises
    ''' VisibleChanged, which runs UpdateStats.
    ''' </summary>
    Private Sub frmEditionInformation_Closing(ByVal eventSender As Object, ByVal eventArgs As CancelEventArgs) Handles Me.Closing

        eventArgs.Cancel = True
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Refreshes the counts whenever visibility changes, so the window is up to date as soon as it
    ''' reappears, without waiting for the next timer tick. Hiding the form also triggers this
    ''' refresh.
    ''' </summary>
    Private Sub frmEditionInformation_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        UpdateStats()

    End Sub

    ''' <summary>
    ''' Periodic refresh so the counts follow changes made elsewhere while the window is open. Ticks
    ''' that arrive while the form is hidden return before any counting is done.
    ''' </summary>
    Private Sub tmrDisplay_Tick(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles tmrDisplay.Tick
        If Visible = False Then Exit Sub
        UpdateStats()

    End Sub

    ''' <summary>
    ''' Sets the help topic for a press on the form background. Each MouseDown handler below records
    ''' the topic of the region pressed. A right-click raises MouseDown before a context menu item
    ''' can be chosen, so ctmHelpOnlyHelp opens help for the spot pressed last.
    ''' </summary>
    Private Sub frmEditionInformation_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        HelpTopicID = 243

    End Sub

    ''' <summary>
    ''' Topic 253 is shared by the items group and by its title labels, count labels, pictures,
    ''' caption labels, per-category edition labels and help label.
    ''' </summary>
    Private Sub gbItems_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles gbItems.MouseDown
        HelpTopicID = 253

    End Sub

    ''' <summary>
    ''' Topic 248 covers the edition group together with its main edition label, main buy link and
    ''' help label.
    ''' </summary>
    Private Sub gbEdition_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles gbEdition.MouseDown
        HelpTopicID = 248

    End Sub

    ''' <summary>
    ''' Topic 245 covers the limits group and everything inside it: row captions, edition headers,
    ''' limit cells, per-edition buy links and its two help labels.
    ''' </summary>
    Private Sub gbLimits_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles gbLimits.MouseDown
        HelpTopicID = 245

    End Sub

    ''' <summary>
    ''' Passes HelpTopicID as it currently stands, so the page shown depends on which control was
    ''' pressed last or on whether focus entered the limits group.
    ''' </summary>
    Private Sub ctmHelpOnlyHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ctmHelpOnlyHelp.Click
        UserHelp.ShowHelp(HelpTopicID)

    End Sub

    ''' <summary>
    ''' The column title labels of the items area share the items topic.
    ''' </summary>
    Private Sub lblTitleNumber_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblTitleNumber.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub lblTitleDesc_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblTitleDesc.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub lblTitleEdition_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblTitleEdition.MouseDown
        HelpTopicID = 253

    End Sub

    ''' <summary>
    ''' Each current-count label uses the items topic, the same as its group.
    ''' </summary>
    Private Sub lblPlayer_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblPlayer.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub lblSamplePlayer_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblSamplePlayer.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub lblPlaylist_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblPlaylist.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub lblQuery_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblQuery.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub lblMixer_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblMixer.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub lblFilter_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblFilter.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub lblUser_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblUser.MouseDown
        HelpTopicID = 253

    End Sub

    ''' <summary>
    ''' The pictures next to the counts also map to 253, so pressing an icon gives the same help as
    ''' pressing its number.
    ''' </summary>
    Private Sub picPlayer_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles picPlayer.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub picSamplePlayer_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles picSamplePlayer.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub picPlaylist_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles picPlaylist.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub picQuery_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles picQuery.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub picMixer_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles picMixer.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub picFilter_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles picFilter.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub picUser_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles picUser.MouseDown
        HelpTopicID = 253

    End Sub



    ''' <summary>
    ''' The caption labels for each category map to the items topic as well.
    ''' </summary>
    Private Sub lblPlayerItems_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblPlayerItems.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub lblSamplePlayerItems_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblSamplePlayerItems.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub lblPlaylistItems_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblPlaylistItems.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub lblQueryItems_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblQueryItems.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub lblMixerItems_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblMixerItems.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub lblFilterItems_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblFilterItems.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub lblUserItems_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblUserItems.MouseDown
        HelpTopicID = 253

    End Sub

    ''' <summary>
    ''' The labels showing the edition each category needs map to the items topic 253, not to the
    ''' edition topic 248, because they sit in the items area.
    ''' </summary>
    Private Sub lblPlayerEdition_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblPlayerEdition.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub lblSamplePlayerEdition_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblSamplePlayerEdition.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub lblPlaylistEdition_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblPlaylistEdition.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub lblQueryEdition_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblQueryEdition.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub lblMixerEdition_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblMixerEdition.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub lblFilterEdition_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblFilterEdition.MouseDown
        HelpTopicID = 253

    End Sub

    Private Sub lblUserEdition_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblUserEdition.MouseDown
        HelpTopicID = 253

    End Sub

    ''' <summary>
    ''' The help label inside the items area uses the items topic.
    ''' </summary>
    Private Sub lblItemsHelp_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblItemsHelp.MouseDown
        HelpTopicID = 253

    End Sub

    ''' <summary>
    ''' The main edition result maps to 248, the same topic as its edition group.
    ''' </summary>
    Private Sub lblMainEdition_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblMainEdition.MouseDown
        HelpTopicID = 248

    End Sub

    ''' <summary>
    ''' Pressing the main buy link sets its topic. A left click then also raises LinkClicked, which
    ''' opens a purchase page.
    ''' </summary>
    Private Sub lblBuyMain_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblBuyMain.MouseDown
        HelpTopicID = 248

    End Sub

    Private Sub lblEditionHelp_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblEditionHelp.MouseDown
        HelpTopicID = 248

    End Sub

    ''' <summary>
    ''' Each limit row caption uses the limits topic 245.
    ''' </summary>
    Private Sub lblLimitPlayers_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblLimitPlayers.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lblLimitSamplePlayers_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblLimitSamplePlayers.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lblLimitPlaylists_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblLimitPlaylists.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lblLimitQueries_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblLimitQueries.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lblLimitMixers_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblLimitMixers.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lblLimitFilters_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblLimitFilters.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lblLimitUsers_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblLimitUsers.MouseDown
        HelpTopicID = 245

    End Sub

    ''' <summary>
    ''' The edition column headers filled by SetData also map to 245.
    ''' </summary>
    Private Sub lblEdition1_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblEdition1.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lblEdition2_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblEdition2.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lblEdition3_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblEdition3.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lblEdition4_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblEdition4.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lblEdition5_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblEdition5.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lblEdition6_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblEdition6.MouseDown
        HelpTopicID = 245

    End Sub

    ''' <summary>
    ''' Every limit cell for editions 1 to 6 sets 245, matching the group that contains the table.
    ''' </summary>
    Private Sub lbl1Players_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl1Players.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl1SamplePlayers_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl1SamplePlayers.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl1Playlists_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl1Playlists.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl1Queries_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl1Queries.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl1Mixers_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl1Mixers.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl1Filters_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl1Filters.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl1Users_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl1Users.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl2Players_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl2Players.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl2SamplePlayers_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl2SamplePlayers.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl2Playlists_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl2Playlists.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl2Queries_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl2Queries.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl2Mixers_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl2Mixers.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl2Filters_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl2Filters.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl2Users_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl2Users.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl3Players_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl3Players.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl3SamplePlayers_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl3SamplePlayers.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl3Playlists_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl3Playlists.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl3Queries_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl3Queries.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl3Mixers_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl3Mixers.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl3Filters_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl3Filters.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl3Users_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl3Users.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl4Players_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl4Players.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl4SamplePlayers_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl4SamplePlayers.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl4Playlists_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl4Playlists.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl4Queries_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl4Queries.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl4Mixers_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl4Mixers.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl4Filters_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl4Filters.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl4Users_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl4Users.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl5Players_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl5Players.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl5SamplePlayers_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl5SamplePlayers.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl5Playlists_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl5Playlists.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl5Queries_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl5Queries.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl5Mixers_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl5Mixers.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl5Filters_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl5Filters.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl5Users_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl5Users.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl6Players_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl6Players.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl6SamplePlayers_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl6SamplePlayers.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl6Playlists_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl6Playlists.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl6Queries_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl6Queries.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl6Mixers_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl6Mixers.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl6Filters_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl6Filters.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lbl6Users_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl6Users.MouseDown
        HelpTopicID = 245

    End Sub

    ''' <summary>
    ''' The per-edition buy links sit in the limits group, so they use 245, unlike the main buy
    ''' link's 248.
    ''' </summary>
    Private Sub lblBuy1_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblBuy1.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lblBuy2_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblBuy2.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lblBuy3_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblBuy3.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lblBuy4_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblBuy4.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lblBuy5_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblBuy5.MouseDown
        HelpTopicID = 245

    End Sub

    Private Sub lblBuy6_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblBuy6.MouseDown
        HelpTopicID = 245

    End Sub

    ''' <summary>
    ''' The help label beside the "NL" entries uses the limits topic.
    ''' </summary>
    Private Sub lblNLHelp_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblNLHelp.MouseDown
        HelpTopicID = 245

    End Sub

    ''' <summary>
    ''' The users help label in the limits area also maps to 245.
    ''' </summary>
    Private Sub lblUserHelp_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblUserHelp.MouseDown
        HelpTopicID = 245

    End Sub



    ''' <summary>
    ''' Entering the limits group by keyboard focus also sets 245, so help there follows focus as
    ''' well as clicks. In this file, no other group has an Enter handler.
    ''' </summary>
    Private Sub gbLimits_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles gbLimits.Enter
        HelpTopicID = 245

    End Sub

    ''' <summary>
    ''' Forwards the main buy link to the per-edition handler named by EditionRequired, passing the
    ''' same sender and arguments. Values outside 1 to 6, such as 0 when some count matched no
    ''' edition, match no branch and nothing opens. The value is only as recent as the last
    ''' UpdateStats run, which happens on load, on visibility changes and on timer ticks while
    ''' shown.
    ''' </summary>
    Private Sub lblBuyMain_LinkClicked(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblBuyMain.LinkClicked

        If EditionRequired = 1 Then
            lblBuy1_LinkClicked(eventSender, eventArgs)
        ElseIf EditionRequired = 2 Then
            lblBuy2_LinkClicked(eventSender, eventArgs)
        ElseIf EditionRequired = 3 Then
            lblBuy3_LinkClicked(eventSender, eventArgs)
        ElseIf EditionRequired = 4 Then
            lblBuy4_LinkClicked(eventSender, eventArgs)
        ElseIf EditionRequired = 5 Then
            lblBuy5_LinkClicked(eventSender, eventArgs)
        ElseIf EditionRequired = 6 Then
            lblBuy6_LinkClicked(eventSender, eventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Opens the purchase page returned by Purchase.EditionLink for edition 1. The handlers for 2
    ''' to 6 differ only in this index, which matches the edition column the link sits under.
    ''' </summary>
    Private Sub lblBuy1_LinkClicked(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblBuy1.LinkClicked
        Processor.ShowWebSite(Purchase.EditionLink(1))

    End Sub

    Private Sub lblBuy2_LinkClicked(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblBuy2.LinkClicked
        Processor.ShowWebSite(Purchase.EditionLink(2))

    End Sub

    Private Sub lblBuy3_LinkClicked(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblBuy3.LinkClicked
        Processor.ShowWebSite(Purchase.EditionLink(3))

    End Sub

    Private Sub lblBuy4_LinkClicked(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblBuy4.LinkClicked
        Processor.ShowWebSite(Purchase.EditionLink(4))

    End Sub

    Private Sub lblBuy5_LinkClicked(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblBuy5.LinkClicked
        Processor.ShowWebSite(Purchase.EditionLink(5))

    End Sub

    Private Sub lblBuy6_LinkClicked(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblBuy6.LinkClicked
        Processor.ShowWebSite(Purchase.EditionLink(6))

    End Sub

    ''' <summary>
    ''' Marks the main link as hovered and repaints all link fonts; the leave handler clears the
    ''' same flag.
    ''' </summary>
    Private Sub lblBuyMain_MouseEnter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles lblBuyMain.MouseEnter
        MouseOver(0) = True
        SetMouseOvers()

    End Sub

    ''' <summary>
    ''' Clearing flag 0 returns the main link to NormFont on the next SetMouseOvers pass, which this
    ''' handler runs at once.
    ''' </summary>
    Private Sub lblBuyMain_MouseLeave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles lblBuyMain.MouseLeave
        MouseOver(0) = False
        SetMouseOvers()

    End Sub

    ''' <summary>
    ''' Flag 1 belongs to lblBuy1, the same index SetMouseOvers reads for that link; edition links 2
    ''' to 6 follow the same pairing.
    ''' </summary>
    Private Sub lblBuy1_MouseEnter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles lblBuy1.MouseEnter
        MouseOver(1) = True
        SetMouseOvers()

    End Sub

    Private Sub lblBuy1_MouseLeave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles lblBuy1.MouseLeave
        MouseOver(1) = False
        SetMouseOvers()

    End Sub

    Private Sub lblBuy2_MouseEnter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles lblBuy2.MouseEnter
        MouseOver(2) = True
        SetMouseOvers()

    End Sub

    Private Sub lblBuy2_MouseLeave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles lblBuy2.MouseLeave
        MouseOver(2) = False
        SetMouseOvers()

    End Sub

    Private Sub lblBuy3_MouseEnter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles lblBuy3.MouseEnter
        MouseOver(3) = True
        SetMouseOvers()

    End Sub

    Private Sub lblBuy3_MouseLeave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles lblBuy3.MouseLeave
        MouseOver(3) = False
        SetMouseOvers()

    End Sub

    ''' <summary>
    ''' Hovering the edition 4 buy link sets flag 4 and repaints every link from the current flags.
    ''' </summary>
    Private Sub lblBuy4_MouseEnter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles lblBuy4.MouseEnter
        MouseOver(4) = True
        SetMouseOvers()

    End Sub

End Class
