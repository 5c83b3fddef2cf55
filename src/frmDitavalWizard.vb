''' <summary>
''' Has no code yet; its designer part sets only size and title.
''' </summary>
Public Class frmDitavalCreator

End Class
