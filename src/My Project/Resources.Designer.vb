' The project's string resources. Their names hide their text, so the values are left empty.
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("App.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property hardcodedTime126() As String
            Get
                Return ResourceManager.GetString("hardcodedTime126")
            End Get
        End Property

        Friend ReadOnly Property hardcodedDate126() As String
            Get
                Return ResourceManager.GetString("hardcodedDate126")
            End Get
        End Property

        Friend ReadOnly Property hardcodedDate3581() As String
            Get
                Return ResourceManager.GetString("hardcodedDate3581")
            End Get
        End Property

        Friend ReadOnly Property c6a5d9922758409fae0f0c6dedfb8c4bb() As String
            Get
                Return ResourceManager.GetString("c6a5d9922758409fae0f0c6dedfb8c4bb")
            End Get
        End Property

        Friend ReadOnly Property c33462b767f24f219a7425e8a8376719e() As String
            Get
                Return ResourceManager.GetString("c33462b767f24f219a7425e8a8376719e")
            End Get
        End Property

        Friend ReadOnly Property c52e66e4a855d429eb43c2fd089a8128d() As String
            Get
                Return ResourceManager.GetString("c52e66e4a855d429eb43c2fd089a8128d")
            End Get
        End Property

        Friend ReadOnly Property ccea182f43bf9985ab649882738ebe8cf() As String
            Get
                Return ResourceManager.GetString("ccea182f43bf9985ab649882738ebe8cf")
            End Get
        End Property

        Friend ReadOnly Property c40da33a9a9a44d4091c6be7511de37e7() As String
            Get
                Return ResourceManager.GetString("c40da33a9a9a44d4091c6be7511de37e7")
            End Get
        End Property

        Friend ReadOnly Property c586afca09094aa6b13299122c1d9deae() As String
            Get
                Return ResourceManager.GetString("c586afca09094aa6b13299122c1d9deae")
            End Get
        End Property

    End Module

End Namespace
