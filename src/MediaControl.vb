Partial Module modModule1

    Partial Public Class MediaControl


        Public Shared Function CheckLink(ByVal StartPlayerID As Integer) As Integer
            ' returns 1 if the start player is open and its chain of loop controllers leads back to it,
            ' 0 if it does not and -1 if the player is not open or not linked

            ' check its open
            If Window.IsPlayerOpen(StartPlayerID) = False Then
                ' haven't found a matching loop close
                Return -1
            End If

            ' check if we have a connection to a player that is capable of loops
            If Not PlayerData(StartPlayerID, 36) >= 0 Then
                ' haven't found a matching loop close
                Return -1
            End If

            ' check all links
            Dim ctrPlayerIndex As Integer = StartPlayerID
            Dim ctrLoopCount As Integer = 0
            Dim nextLoopController As Integer
            Do
                ' PlayerData(x, 36) holds the next player in the chain and is negative when there
                ' is none. With start 0 and links 0→2→0 this returns 1. With 0→2 and no further
                ' link it returns 0.
                nextLoopController = PlayerData(ctrPlayerIndex, 36)
                If nextLoopController >= 0 And Not StartPlayerID = nextLoopController Then
                    ' found a valid loop owner
                    ' its worth remembering that a looped player will return true
                    ' you can never loop yourself you need a second player 
                    ' this allows us to loop back to ourselves as long as it passes to somone else in the mean time
                    ' this will all end because evetually either the loop will close or it will fail ;)

                    ctrPlayerIndex = nextLoopController

                    ctrLoopCount += 1
                    ' A cycle that never returns to the start, such as 0→2→3→2, would run forever.
                    ' This cap exits after one hop more than Player's upper bound, and the result
                    ' is then 0.
                    If ctrLoopCount > Player.GetUpperBound(0) Then Exit Do ' we are stuck in a loop and must escape!!
                Else
                    ' either we have stopped looping or we are back where we started - either way we can stop here
                    Exit Do
                End If
            Loop

            ' we have now found where we are looping back to
            If StartPlayerID = nextLoopController Then
                ' we have found a loop back
                Return 1
            End If
            ' if we get this far then we have found no match
            Return 0
        End Function

    End Class


End Module
