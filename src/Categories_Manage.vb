''' <summary>
''' Collects a category description and whether it counts as Spending or Saving.
''' </summary>
Public Class categories_manage

End Class
