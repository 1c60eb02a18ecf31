Partial Class LedgerDbfDataset
    Partial Class LedgerDbfDataTable

    End Class

End Class
