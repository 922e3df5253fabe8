' Declares class Form5, whose body here defines no members of its own.
Imports TelnoTo.Framework.UIControls
Imports Infragistics.Win.UltraWinListView

Public Class Form5

End Class
