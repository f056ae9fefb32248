Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module modModule1

	Partial Public Class Window
		
		''' <summary>
		''' Steps forward from StartID + 1 (backwards from StartID - 1 when GoInReverse is set)
		''' through the Filter array, wrapping at either end, and returns the first visible index
		''' other than ExcludeID. It returns -1 if the end of the array is
		''' reached while IncludeNoneSelection is True, and -2 if nothing qualifies. StartID must be
		''' at least -1, or the first lookup indexes below 0.
		''' </summary>
		Public Shared Function GetNextOpenFilter(ByVal StartID As Integer, ByVal IncludeNoneSelection As Boolean, ByVal ExcludeID As Integer, ByVal GoInReverse As Boolean) As Integer
			
			Dim n As Integer
			Dim m As Integer
			Dim LastFilter As Integer
			
			'Find next open Filter
			
			If GoInReverse Then n = StartID - 1 Else n = StartID + 1
			' m counts the slots checked, and the loop stops after LastFilter + 1 checks, so each
			' slot is checked once with StartID last. With LastFilter = 3 and StartID = 2, the
			' order is 3, 0, 1, 2.
			m = 0
			LastFilter = Filter.GetUpperBound(0)
			Do
				If n > LastFilter Or n < 0 Then
					If IncludeNoneSelection Then
						' -1 and -2 are both negative, so callers that test for a result below 0
						' treat them alike.
						Return -1
					Else
						' Wrapping only happens when a "none" result is not allowed. Otherwise the
						' search never looks below StartID.
						If n < 0 Then n = LastFilter Else n = 0
					End If
				End If
				
				If m > LastFilter Then Exit Do
				
				' StartID itself can be returned if it is the only visible window and is not
				' ExcludeID. A caller then gets back the window it started from.
				If Filter(n).Visible And n <> ExcludeID Then
					Return n
				End If
				
				If GoInReverse Then n = n - 1 Else n = n + 1
				m = m + 1
			Loop
			
			Return -2
			
		End Function
		
		''' <summary>
		''' A window counts as open only when its form is Visible. Every slot from 0 to the upper
		''' bound is checked, so the count is never above the array length.
		''' </summary>
		Public Shared Function CountPlayers() As Integer
			
			Dim TotalPlayers As Integer
			
			'Add up open Players
			
			For i As Integer = 0 To Player.GetUpperBound(0)
				If IsPlayerOpen(i) Then TotalPlayers = TotalPlayers + 1
			Next i
			
			Return TotalPlayers
			
		End Function
		
		Public Shared Function CountSamplePlayers() As Integer
			
			Dim TotalSamplePlayers As Integer
			
			'Add up open SamplePlayers
			
			For i As Integer = 0 To SamplePlayer.GetUpperBound(0)
				If IsSamplePlayerOpen(i) Then TotalSamplePlayers = TotalSamplePlayers + 1
			Next i
			
			Return TotalSamplePlayers
			
		End Function
		
		Public Shared Function CountPlaylists() As Integer
			
			Dim TotalPlaylists As Integer
			
			'Add up open Playlists
			
			For i As Integer = 0 To Playlist.GetUpperBound(0)
				If IsPlaylistOpen(i) Then TotalPlaylists = TotalPlaylists + 1
			Next i
			
			Return TotalPlaylists
			
		End Function
		
		Public Shared Function CountQueries() As Integer
			
			Dim TotalQueries As Integer
			
			'Add up open Queries
			
			For i As Integer = 0 To Query.GetUpperBound(0)
				If IsQueryOpen(i) Then TotalQueries = TotalQueries + 1
			Next i
			
			Return TotalQueries
			
		End Function
		
		Public Shared Function CountMixers() As Integer
			
			Dim TotalMixers As Integer
			
			'Add up open Mixers
			
			For i As Integer = 0 To Mixer.GetUpperBound(0)
				If IsMixerOpen(i) Then TotalMixers = TotalMixers + 1
			Next i
			
			Return TotalMixers
			
		End Function
		
		Public Shared Function CountFilters() As Integer
			
			Dim TotalFilters As Integer
			
			'Add up open Filters
			
			For i As Integer = 0 To Filter.GetUpperBound(0)
				If IsFilterOpen(i) Then TotalFilters = TotalFilters + 1
			Next i
			
			Return TotalFilters
			
		End Function
		
		''' <summary>
		''' WindowID has no declared type, and it must fall inside the array bounds or the lookup
		''' throws.
		''' </summary>
		Public Shared Function IsPlayerOpen(ByVal WindowID) As Boolean
			
			Return Player(WindowID).Visible
			
		End Function
		
		Public Shared Function IsSamplePlayerOpen(ByVal WindowID) As Boolean
			
			Return SamplePlayer(WindowID).Visible
			
		End Function
		
		Public Shared Function IsPlaylistOpen(ByVal WindowID) As Boolean
			
			Return Playlist(WindowID).Visible
			
		End Function
		
		Public Shared Function IsQueryOpen(ByVal WindowID) As Boolean
			
			Return Query(WindowID).Visible
			
		End Function
		
		Public Shared Function IsMixerOpen(ByVal WindowID) As Boolean
			
			Return Mixer(WindowID).Visible
			
		End Function
		
		Public Shared Function IsFilterOpen(ByVal WindowID) As Boolean
			
			Return Filter(WindowID).Visible
			
		End Function
		
		Public Shared Sub FocusOnPlayer(ByVal PlayerID As Integer, ByVal Activate As Boolean)
			
			Player(PlayerID).Focus()
			Player(PlayerID).BringToFront()
			' Setting(35) always follows the window last brought to front, while Setting(29) only
			' changes when Activate is True, so the two can point at different players.
			Setting(35) = PlayerID
			
			If Activate Then Setting(29) = PlayerID
			
		End Sub
		
		Public Shared Sub FocusOnSamplePlayer(ByVal SamplePlayerID As Integer, ByVal Activate As Boolean)
			
			SamplePlayer(SamplePlayerID).Focus()
			SamplePlayer(SamplePlayerID).BringToFront()
			Setting(36) = SamplePlayerID
			
			If Activate Then Setting(30) = SamplePlayerID
			
		End Sub
		
		Public Shared Sub FocusOnPlaylist(ByVal PlaylistID As Integer, ByVal Activate As Boolean)
			
			Playlist(PlaylistID).Focus()
			Playlist(PlaylistID).BringToFront()
			Setting(37) = PlaylistID
			
			If Activate Then Setting(31) = PlaylistID
			
		End Sub
		
		Public Shared Sub FocusOnQuery(ByVal QueryID As Integer, ByVal Activate As Boolean)
			
			Query(QueryID).Focus()
			Query(QueryID).BringToFront()
			Setting(38) = QueryID
			
			If Activate Then Setting(32) = QueryID
			
		End Sub
		
		Public Shared Sub FocusOnMixer(ByVal MixerID As Integer, ByVal Activate As Boolean)
			
			Mixer(MixerID).Focus()
			Mixer(MixerID).BringToFront()
			Setting(39) = MixerID
			
			If Activate Then Setting(33) = MixerID
			
		End Sub
		
		Public Shared Sub FocusOnFilter(ByVal FilterID As Integer, ByVal Activate As Boolean)
			
			Filter(FilterID).Focus()
			Filter(FilterID).BringToFront()
			Setting(40) = FilterID
			
			If Activate Then Setting(34) = FilterID
			
		End Sub
		
		Public Shared Sub FocusOnNextPlayer(ByVal Activate As Boolean, ByVal GoInReverse As Boolean)
			
			' The search starts from the active player when Activate is True, otherwise from the
			' one last brought to front.
			Dim FirstPlayer As Integer
			Dim NextPlayer As Integer
			
			'Set the First Player
			If Activate Then
				FirstPlayer = Setting(29)
			Else
				FirstPlayer = Setting(35)
			End If
			
			'Get the next open Player
			NextPlayer = GetNextOpenPlayer(FirstPlayer, False, -1, GoInReverse)
			
			'If I found no other open Player, don't do anything
			If NextPlayer < 0 Then
				' A negative result leaves focus and both settings unchanged.
				Exit Sub
			End If
			
			'Show the window in front
			Player(NextPlayer).Focus()
			Player(NextPlayer).BringToFront()
			Setting(35) = NextPlayer
			
			If Activate Then
				Setting(29) = NextPlayer
			End If
			
		End Sub
		
		Public Shared Sub FocusOnNextSamplePlayer(ByVal Activate As Boolean, ByVal GoInReverse As Boolean)
			
			Dim FirstSamplePlayer As Integer
			Dim NextSamplePlayer As Object
			
			'Set the First SamplePlayer
			If Activate Then
				FirstSamplePlayer = Setting(30)
			Else
				FirstSamplePlayer = Setting(36)
			End If
			
			'Get the next open SamplePlayer
			NextSamplePlayer = GetNextOpenSamplePlayer(FirstSamplePlayer, False, -1, GoInReverse)
			
			'If I found no other open SamplePlayer, don't do anything
			If NextSamplePlayer < 0 Then
				Exit Sub
			End If
			
			'Show the window in front
			SamplePlayer(NextSamplePlayer).Focus()
			SamplePlayer(NextSamplePlayer).BringToFront()
			Setting(36) = NextSamplePlayer
			
			If Activate Then
				Setting(30) = NextSamplePlayer
			End If
			
		End Sub
		
		Public Shared Sub FocusOnNextPlaylist(ByVal Activate As Boolean, ByVal GoInReverse As Boolean)
			
			Dim FirstPlaylist As Integer
			Dim NextPlaylist As Object
			
			'Set the First Playlist
			If Activate Then
				FirstPlaylist = Setting(31)
			Else
				FirstPlaylist = Setting(37)
			End If
			
			'Get the next open Playlist
			NextPlaylist = GetNextOpenPlaylist(FirstPlaylist, False, -1, GoInReverse)
			
			'If I found no other open Playlist, don't do anything
			If NextPlaylist < 0 Then
				Exit Sub
			End If
			
			'Show the window in front
			Playlist(NextPlaylist).Focus()
			Playlist(NextPlaylist).BringToFront()
			Setting(37) = NextPlaylist
			
			If Activate Then
				Setting(31) = NextPlaylist
			End If
			
		End Sub
		
		Public Shared Sub FocusOnNextQuery(ByVal Activate As Boolean, ByVal GoInReverse As Boolean)
			
			Dim FirstQuery As Integer
			Dim NextQuery As Object
			
			'Set the First Query
			If Activate Then
				FirstQuery = Setting(32)
			Else
				FirstQuery = Setting(38)
			End If
			
			'Get the next open Query
			NextQuery = GetNextOpenQuery(FirstQuery, False, -1, GoInReverse)
			
			'If I found no other open Query, don't do anything
			If NextQuery < 0 Then
				Exit Sub
			End If
			
			'Show the window in front
			Query(NextQuery).Focus()
			Query(NextQuery).BringToFront()
			Setting(38) = NextQuery
			
			If Activate Then
				Setting(32) = NextQuery
			End If
			
		End Sub
		
		Public Shared Sub FocusOnNextMixer(ByVal Activate As Boolean, ByVal GoInReverse As Boolean)
			
			Dim FirstMixer As Integer
			Dim NextMixer As Object
			
			'Set the First Mixer
			If Activate Then
				FirstMixer = Setting(33)
			Else
				FirstMixer = Setting(39)
			End If
			
			'Get the next open Mixer
			NextMixer = GetNextOpenMixer(FirstMixer, False, -1, GoInReverse)
			
			'If I found no other open Mixer, don't do anything
			If NextMixer < 0 Then
				Exit Sub
			End If
			
			'Show the window in front
			Mixer(NextMixer).Focus()
			Mixer(NextMixer).BringToFront()
			Setting(39) = NextMixer
			
			If Activate Then
				Setting(33) = NextMixer
			End If
			
		End Sub
		
		Public Shared Sub FocusOnNextFilter(ByVal Activate As Boolean, ByVal GoInReverse As Boolean)
			
			Dim FirstFilter As Integer
			Dim NextFilter As Object
			
			'Set the First Filter
			If Activate Then
				' The start index comes from Setting(34) or Setting(40), so it must be -1 or more
				' for GetNextOpenFilter to index the array safely.
				FirstFilter = Setting(34)
			Else
				FirstFilter = Setting(40)
			End If
			
			'Get the next open Filter
			NextFilter = GetNextOpenFilter(FirstFilter, False, -1, GoInReverse)
			
			'If I found no other open Filter, don't do anything
			If NextFilter < 0 Then
				' This only exits when no filter is visible. If the current filter is the only
				' open one, GetNextOpenFilter returns it and it is focused again.
				Exit Sub
			End If
			
			'Show the window in front
			Filter(NextFilter).Focus()
			Filter(NextFilter).BringToFront()
			Setting(40) = NextFilter
			
			If Activate Then
				Setting(34) = NextFilter
			End If
			
		End Sub
		
		''' <summary>
		''' Repairs one player's row of settings against the per-setting limit and default tables.
		''' The number of settings comes from PlayerDataDef, so PlayerDataMin and PlayerDataMax need
		''' at least as many entries.
		''' </summary>
		Public Shared Sub CheckPlayerSettings(ByVal PlayerNumber As Integer)
			
			For i As Integer = 0 To PlayerDataDef.GetUpperBound(0)
				
				'If PlayerDataMin is NOT -99 then check the Minimum of the setting
				If PlayerDataMin(i) <> -99 Then
					' A value below the minimum is reset to the default, not raised to the
					' minimum. Val reads non-numeric text as 0, so with minimum 1, maximum 10 and
					' default 5, "0" and "abc" both become 5.
					If Val(PlayerData(PlayerNumber, i)) < PlayerDataMin(i) Then PlayerData(PlayerNumber, i) = PlayerDataDef(i)
				End If
				
				'If PlayerDataMax is NOT -99 then check the Maximum of the setting
				If PlayerDataMax(i) <> -99 Then
					' A value above the maximum is clamped to the maximum, so with the limits
					' above, "15" becomes 10.
					If Val(PlayerData(PlayerNumber, i)) > PlayerDataMax(i) Then PlayerData(PlayerNumber, i) = PlayerDataMax(i)
				End If
				
				'If the Player setting is blank then set it to the default value
				If (Len(PlayerData(PlayerNumber, i)) = 0 Or PlayerData(PlayerNumber, i) Is Nothing) And Len(PlayerDataDef(i)) > 0 Then
					PlayerData(PlayerNumber, i) = PlayerDataDef(i)
				End If
				
			Next i
			
			' Called once after the whole row is repaired, so it sees the final values.
			KeyControl.ReReserveKeys()
			
		End Sub
		
		''' <summary>
		''' Same rules as CheckPlayerSettings: below the minimum resets to the default, above the
		''' maximum clamps, and blank takes the default.
		''' </summary>
		Public Shared Sub CheckSamplePlayerSettings(ByVal SamplePlayerNumber As Integer)
			
			For i As Integer = 0 To SamplePlayerDataDef.GetUpperBound(0)
				
				'If SamplePlayerDataMin is NOT -99 then check the Minimum of the setting
				If SamplePlayerDataMin(i) <> -99 Then
					If Val(SamplePlayerData(SamplePlayerNumber, i)) < SamplePlayerDataMin(i) Then SamplePlayerData(SamplePlayerNumber, i) = SamplePlayerDataDef(i)
				End If
				
				'If SamplePlayerDataMax is NOT -99 then check the Maximum of the setting
				If SamplePlayerDataMax(i) <> -99 Then
					If Val(SamplePlayerData(SamplePlayerNumber, i)) > SamplePlayerDataMax(i) Then SamplePlayerData(SamplePlayerNumber, i) = SamplePlayerDataMax(i)
				End If
				
				'If the SamplePlayer setting is blank then set it to the default value
				If (Len(SamplePlayerData(SamplePlayerNumber, i)) = 0 Or SamplePlayerData(SamplePlayerNumber, i) Is Nothing) And Len(SamplePlayerDataDef(i)) > 0 Then
					SamplePlayerData(SamplePlayerNumber, i) = SamplePlayerDataDef(i)
				End If
				
			Next i
			
			KeyControl.ReReserveKeys()
			
		End Sub
		
		''' <summary>
		''' Same rules as CheckPlayerSettings, applied to one playlist's row.
		''' </summary>
		Public Shared Sub CheckPlaylistSettings(ByVal PlaylistNumber As Integer)
			
			For i As Integer = 0 To PlaylistDataDef.GetUpperBound(0)
				
				'If PlaylistDataMin is NOT -99 then check the Minimum of the setting
				If PlaylistDataMin(i) <> -99 Then
					If Val(PlaylistData(PlaylistNumber, i)) < PlaylistDataMin(i) Then PlaylistData(PlaylistNumber, i) = PlaylistDataDef(i)
				End If
				
				'If PlaylistDataMax is NOT -99 then check the Maximum of the setting
				If PlaylistDataMax(i) <> -99 Then
					If Val(PlaylistData(PlaylistNumber, i)) > PlaylistDataMax(i) Then PlaylistData(PlaylistNumber, i) = PlaylistDataMax(i)
				End If
				
				'If the Playlist setting is blank then set it to the default value
				If (Len(PlaylistData(PlaylistNumber, i)) = 0 Or PlaylistData(PlaylistNumber, i) Is Nothing) And Len(PlaylistDataDef(i)) > 0 Then
					PlaylistData(PlaylistNumber, i) = PlaylistDataDef(i)
				End If
				
			Next i
			
			KeyControl.ReReserveKeys()
			
		End Sub
		
		''' <summary>
		''' Same rules as CheckPlayerSettings, applied to one query's row.
		''' </summary>
		Public Shared Sub CheckQuerySettings(ByVal QueryNumber As Integer)
			
			For i As Integer = 0 To QueryDataDef.GetUpperBound(0)
				
				'If QueryDataMin is NOT -99 then check the Minimum of the setting
				If QueryDataMin(i) <> -99 Then
					If Val(QueryData(QueryNumber, i)) < QueryDataMin(i) Then QueryData(QueryNumber, i) = QueryDataDef(i)
				End If
				
				'If QueryDataMax is NOT -99 then check the Maximum of the setting
				If QueryDataMax(i) <> -99 Then
					If Val(QueryData(QueryNumber, i)) > QueryDataMax(i) Then QueryData(QueryNumber, i) = QueryDataMax(i)
				End If
				
				'If the Query setting is blank then set it to the default value
				If (Len(QueryData(QueryNumber, i)) = 0 Or QueryData(QueryNumber, i) Is Nothing) And Len(QueryDataDef(i)) > 0 Then
					QueryData(QueryNumber, i) = QueryDataDef(i)
				End If
				
			Next i
			
			KeyControl.ReReserveKeys()
			
		End Sub
		
		''' <summary>
		''' Same rules as CheckPlayerSettings, applied to one mixer's row.
		''' </summary>
		Public Shared Sub CheckMixerSettings(ByVal MixerNumber As Integer)
			
			For i As Integer = 0 To MixerDataDef.GetUpperBound(0)
				
				'If MixerDataMin is NOT -99 then check the Minimum of the setting
				If MixerDataMin(i) <> -99 Then
					If Val(MixerData(MixerNumber, i)) < MixerDataMin(i) Then MixerData(MixerNumber, i) = MixerDataDef(i)
				End If
				
				'If MixerDataMax is NOT -99 then check the Maximum of the setting
				If MixerDataMax(i) <> -99 Then
					If Val(MixerData(MixerNumber, i)) > MixerDataMax(i) Then MixerData(MixerNumber, i) = MixerDataMax(i)
				End If
				
				'If the Mixer setting is blank then set it to the default value
				If (Len(MixerData(MixerNumber, i)) = 0 Or MixerData(MixerNumber, i) Is Nothing) And Len(MixerDataDef(i)) > 0 Then
					MixerData(MixerNumber, i) = MixerDataDef(i)
				End If
				
			Next i
			
			KeyControl.ReReserveKeys()
			
		End Sub
		
		''' <summary>
		''' Same rules as CheckPlayerSettings, applied to one filter's row.
		''' </summary>
		Public Shared Sub CheckFilterSettings(ByVal FilterNumber As Integer)
			
			For i As Integer = 0 To FilterDataDef.GetUpperBound(0)
				
				'If FilterDataMin is NOT -99 then check the Minimum of the setting
				If FilterDataMin(i) <> -99 Then
					If Val(FilterData(FilterNumber, i)) < FilterDataMin(i) Then FilterData(FilterNumber, i) = FilterDataDef(i)
				End If
				
				'If FilterDataMax is NOT -99 then check the Maximum of the setting
				If FilterDataMax(i) <> -99 Then
					If Val(FilterData(FilterNumber, i)) > FilterDataMax(i) Then FilterData(FilterNumber, i) = FilterDataMax(i)
				End If
				
				'If the Filter setting is blank then set it to the default value
				If (Len(FilterData(FilterNumber, i)) = 0 Or FilterData(FilterNumber, i) Is Nothing) And Len(FilterDataDef(i)) > 0 Then
					FilterData(FilterNumber, i) = FilterDataDef(i)
				End If
				
			Next i
			
			KeyControl.ReReserveKeys()
			
		End Sub
		
		Public Shared Sub SetPlayerDefaults(ByVal PlayerNumber As Integer)
			
			' Every setting in the row is overwritten, valid ones included, so no user value
			' survives.
			For i As Integer = 0 To PlayerDataDef.GetUpperBound(0)
				PlayerData(PlayerNumber, i) = PlayerDataDef(i)
			Next i
			
			KeyControl.ReReserveKeys()
			
		End Sub
		
		Public Shared Sub SetSamplePlayerDefaults(ByVal SamplePlayerNumber As Integer)
			
			For i As Integer = 0 To SamplePlayerDataDef.GetUpperBound(0)
				SamplePlayerData(SamplePlayerNumber, i) = SamplePlayerDataDef(i)
			Next i
			
			KeyControl.ReReserveKeys()
			
		End Sub
		
		Public Shared Sub SetPlaylistDefaults(ByVal PlaylistNumber As Integer)
			
			For i As Integer = 0 To PlaylistDataDef.GetUpperBound(0)
				PlaylistData(PlaylistNumber, i) = PlaylistDataDef(i)
			Next i
			
			KeyControl.ReReserveKeys()
			
		End Sub
		
		Public Shared Sub SetMixerDefaults(ByVal MixerNumber As Integer)
			
			For i As Integer = 0 To MixerDataDef.GetUpperBound(0)
				MixerData(MixerNumber, i) = MixerDataDef(i)
			Next i
			
			KeyControl.ReReserveKeys()
			
		End Sub
		
		Public Shared Sub SetFilterDefaults(ByVal FilterNumber As Integer)
			
			For i As Integer = 0 To FilterDataDef.GetUpperBound(0)
				FilterData(FilterNumber, i) = FilterDataDef(i)
			Next i
			
			KeyControl.ReReserveKeys()
			
		End Sub
		
		Public Shared Sub SetQueryDefaults(ByVal QueryNumber As Integer)
			
			For i As Integer = 0 To QueryDataDef.GetUpperBound(0)
				QueryData(QueryNumber, i) = QueryDataDef(i)
			Next i
			
			KeyControl.ReReserveKeys()
			
		End Sub
		
		''' <summary>
		''' Asks every open window to close. Each window's own Closing handler decides, so a window
		''' the user has no right to close, or a Player that is playing, stays open.
		''' </summary>
		Public Shared Sub CloseAll()
			
			For Each Windows As Form() In New Form()() {Player, SamplePlayer, Playlist, Query, Mixer, Filter}
				For Each OpenWindow As Form In Windows
					If OpenWindow.Visible Then OpenWindow.Close()
				Next
			Next
			
		End Sub
		
		''' <summary>
		''' Minimises or restores every open window. Each window's Resize handler still checks the
		''' user's right to resize it.
		''' </summary>
		Public Shared Sub WindowStateAll(ByVal State As FormWindowState)
			
			For Each Windows As Form() In New Form()() {Player, SamplePlayer, Playlist, Query, Mixer, Filter}
				For Each OpenWindow As Form In Windows
					If OpenWindow.Visible Then OpenWindow.WindowState = State
				Next
			Next
			
		End Sub
		
		''' <summary>
		''' Shows, after a log on, the windows that were open when the configuration was saved. Each
		''' window records its visibility in the same marker column that Config.Save tests: 28 for
		''' PlayerData, 5 for PlaylistData and 0 for the others. The edition's limits then apply.
		''' </summary>
		Public Shared Sub OpenWindows()
			
			For i As Integer = 0 To Player.GetUpperBound(0)
				If Not PlayerData(i, 28) = 0 Then Player(i).Show()
			Next i
			For i As Integer = 0 To SamplePlayer.GetUpperBound(0)
				If Not SamplePlayerData(i, 0) = 0 Then SamplePlayer(i).Show()
			Next i
			For i As Integer = 0 To Playlist.GetUpperBound(0)
				If Not PlaylistData(i, 5) = 0 Then Playlist(i).Show()
			Next i
			For i As Integer = 0 To Query.GetUpperBound(0)
				If Not QueryData(i, 0) = 0 Then Query(i).Show()
			Next i
			For i As Integer = 0 To Mixer.GetUpperBound(0)
				If Not MixerData(i, 0) = 0 Then Mixer(i).Show()
			Next i
			For i As Integer = 0 To Filter.GetUpperBound(0)
				If Not FilterData(i, 0) = 0 Then Filter(i).Show()
			Next i
			
			Edition.LimitEdition()
			
		End Sub
		
	End Class
	
End Module
