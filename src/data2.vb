''' <summary>
''' Adds no code of its own; its state is the seven labels InitializeComponent creates.
''' </summary>
Public Class data2

End Class
