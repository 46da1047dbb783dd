Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Vars Form1"
    ''' <summary>
    ''' Start and end times for the three chat buttons' 300 ms hold.
    ''' </summary>
    Dim WT1, WT2, GL1, GL2, TY1, TY2 As DateTime
#End Region

End Class
