''' <summary>
''' The marquee bar animates by itself, so no code updates it.
''' </summary>
Public Class frProgress

End Class
