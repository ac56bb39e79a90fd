Partial Class TableCollection
    
    Partial Class OperationModesDataTable

    End Class

    Partial Class OperationModeResultsDataTable

    End Class

    Partial Class OperationModeResultsDisplayDataTable

    End Class

End Class
