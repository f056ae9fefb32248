''' <summary>
''' Tools > Sequence maker opens this. frmSequencePlayer is the only form of the sequence family in
''' the files, so the maker is that form under the name the menu uses.
''' </summary>
Public Class frmSequenceMaker
    Inherits frmSequencePlayer

End Class
