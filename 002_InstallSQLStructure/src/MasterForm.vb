''' <summary>
''' Base of every wizard step: the wizard's window with its caption and, on the left up to x 470,
''' the wizard's picture. Each step places its own controls to the right of it.
''' </summary>
Public Class MasterForm

End Class
