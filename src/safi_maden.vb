''' <summary>Balances per account (view safi_maden) for the supplier dues and customer debts lists of g_mainform.</summary>
Public Class safi_maden

End Class
