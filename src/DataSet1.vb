Partial Public Class DataSet1
    Partial Public Class SettingsDataTable

    End Class

    Partial Public Class EventsTrailDataTable

    End Class

    Partial Public Class UserInfoDataTable

    End Class

    Partial Public Class ProductSettingsDataTable

    End Class

    Partial Public Class DataDataTable

    End Class

End Class
