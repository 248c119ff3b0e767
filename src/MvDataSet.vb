Partial Class MvDataSet
End Class
