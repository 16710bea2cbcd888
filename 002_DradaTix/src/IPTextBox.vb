''' <summary>
''' Text box for a device's IP address; Text holds the address as typed.
''' </summary>
Public Class IPTextBox
    Inherits TextBox

End Class
