Partial Class ProductionDDataSet
    Partial Class ProductionDDataTable

    End Class

End Class
