''' <summary>
''' Window whose txtScript box shows the script that Generate produces.
''' </summary>
Public Class frmDisplayScript

End Class
