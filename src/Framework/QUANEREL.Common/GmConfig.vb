Namespace Global.QUANEREL.Common

    ''' <summary>Client settings; each member names an appSettings key.</summary>
    Public Enum GmConfig
        baidu_api
        GroupID
        LastGroupId
        集团ID
        ocr_api
    End Enum

End Namespace
