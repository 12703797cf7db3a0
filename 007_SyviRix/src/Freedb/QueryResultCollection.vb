Namespace Freedb

  ''' <summary>
  ''' The matches of a query, as a list that a grid can bind to.
  ''' </summary>
  Public Class QueryResultCollection
    Inherits System.ComponentModel.BindingList(Of QueryResult)
  End Class

End Namespace
