' Defines a collection type whose behavior all comes from CollectionBase.
Option Strict Off
Option Explicit On


Public Class CPlans
    Inherits System.Collections.CollectionBase

End Class
