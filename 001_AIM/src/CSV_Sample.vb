''' <summary>
''' Shows sample lines of the "symbol,rate" file that CP_Wizard's import (CPFileReading) accepts.
''' Its Close button is the dialog's cancel button.
''' </summary>
Public Class CSV_Sample
End Class
