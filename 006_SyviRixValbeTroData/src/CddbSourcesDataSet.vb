Partial Class CddbSourcesDataSet
End Class
