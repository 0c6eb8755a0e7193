Module ParaSet
    ''' <summary>
    ''' The program's status and message texts; Common.Info gives each in the current language.
    ''' </summary>
    Public Enum info_Text
        保存
        停机报警
        写入数据失败
        密码错误或无权操作
        已连接
        打印发生错误
        打开文件时出错
        提示
        文件保存成功
        文件类型错误
        是否打开此应用程序
        未连接
        模块配置写入完成
        清除记录失败
        清除记录成功
        确认将配置写入模块_非专业人员请勿操作
        确认读模块配置
        警告
        警告报警
        读取数据失败
        读取配置完成
        读取配置数据错误
        读记录失败
        读记录成功
        退出
        错误
    End Enum
End Module
