' Passes True to Processor.SetChecks for each of ten tab pages, holding LoadingUsers True for the
' whole run.
Imports System.Data.SqlClient


Partial Public Class frmUserControl
    Inherits System.Windows.Forms.Form

#Region " Variables "

#End Region

#Region " Subroutines "

    Private Sub CheckAllCheckBoxes()

        ' LoadingUsers stays True through every SetChecks call below, so any code that reads it
        ' during those calls sees True.
        LoadingUsers = True

        Processor.SetChecks(tabPageSettings, True)
        Processor.SetChecks(tabPagePlayers, True)
        Processor.SetChecks(tabPageMain, True)
        Processor.SetChecks(tabPagePlaylists, True)
        Processor.SetChecks(tabPageSamplePlayers, True)
        Processor.SetChecks(tabPageQueries, True)
        Processor.SetChecks(tabPageMixers, True)
        Processor.SetChecks(tabPageFilters, True)
        Processor.SetChecks(tabPageHistoryReporter, True)
        Processor.SetChecks(tabPageMediaInfo, True)

        ' The flag is cleared only after the tenth page, so it covers all ten calls.
        LoadingUsers = False

    End Sub

#End Region

End Class
