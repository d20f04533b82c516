''' <summary>
''' Declares the register form, which tests fill with two email addresses and close with OK.
''' </summary>
Public Class register

End Class
