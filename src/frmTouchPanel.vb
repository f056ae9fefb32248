Partial Public Class frmTouchPanel

#Region " Código generado por el Diseñador de Windows Forms "

    ''' <summary>
    ''' Sets the 384x142 client size and loads the icon from this form's resources; put setup after
    ''' InitializeComponent.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregue cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

#End Region

End Class
