Partial Public Class frmSequencePlayer

#Region " Código generado por el Diseñador de Windows Forms "

    ''' <summary>
    ''' Builds the empty form; put setup code after InitializeComponent, once the components
    ''' container exists.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregue cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

#End Region

End Class
