' Declares the form's search-tracking fields, which all start cleared except FormLoading and
' ResultsSelected, and overrides Dispose to release the designer's component container.
Partial Public Class frmQuery
    Inherits System.Windows.Forms.Form

    Dim FullSearchDone As Boolean = False
    Dim TotalMedia As Integer = 0
    Dim MediaCount As Integer = 0
    Dim Searching As Boolean = False
    Dim CancelSearch As Boolean = False
    Dim lvwSearchMemory As New ListView
    Dim FormLoading As Boolean = True
    Dim RestartSearch As Boolean = False
    Dim TimeSinceEndOfSearch As Integer = 0
    Dim ResultsSelected As Boolean = True
    Dim SortOrderMem As System.Windows.Forms.SortOrder = Windows.Forms.SortOrder.None
    Dim RefreshingDuration As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal, and only when one was created.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base disposal runs in every case.
        MyBase.Dispose(disposing)
    End Sub
End Class
