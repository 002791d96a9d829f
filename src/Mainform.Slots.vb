Partial Public Class Mainform

    ''' <summary>
    ''' VB array bounds are upper bounds, so each array holds 97 slots, indexed 0 through 96. Both
    ''' are declared As Object, so member access on their items is late bound and type errors show
    ''' only at run time. They are Friend, so the preview and the gallery read and fill them.
    ''' </summary>
    Friend picframes(96) As Object, picpath(96) As Object

    ''' <summary>
    ''' Every frame field below is Nothing until a control is assigned to it, so code that touches
    ''' the frames must run after InitializeComponent.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

End Class
