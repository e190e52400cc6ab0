''' <summary>
''' One application that DMachine offers, as a row of the controller's list shows it.
''' </summary>
Public Class clsAppHeader
    Public Name As String
    Public Description As String
    ''' <summary>0 Disabled, 1 Single, as the auto start dropdown maps them.</summary>
    Public AutoStart As Integer
    ''' <summary>The running instances; nothing starts one yet, so it stays 0.</summary>
    Public Instances As Integer
    Public MaxInstances As Integer
End Class
