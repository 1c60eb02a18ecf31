''' <summary>
''' OpeningStock for the Simple and Simplewithvat company types: items keyed by code and MRP,
''' with no size or colour.
''' </summary>
Public Class StockItem0

End Class
