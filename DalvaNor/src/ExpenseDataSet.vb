Partial Class ExpenseDataSet
    Partial Public Class ExpensesDataTable

    End Class

End Class
