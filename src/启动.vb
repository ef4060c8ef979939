''' <summary>
''' The program's start: opens the dialog named by the first argument (添加网站, 过虑 or 自动寻址),
''' and 添加网站 when none is given.
''' </summary>
Module 启动
    Sub Main(ByVal args As String())
        Application.EnableVisualStyles()
        Select Case If(args.Length > 0, args(0), "添加网站")
            Case "过虑"
                Application.Run(New 过虑())
            Case "自动寻址"
                Application.Run(New 自动寻址())
            Case Else
                Application.Run(New 添加网站())
        End Select
    End Sub
End Module
