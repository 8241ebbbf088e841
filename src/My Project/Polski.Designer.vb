Namespace My.Resources
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Polski
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("OEMI_1._3.Polski", GetType(Polski).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property connecterror() As String
            Get
                Return ResourceManager.GetString("connecterror")
            End Get
        End Property

        Friend ReadOnly Property foldererror() As String
            Get
                Return ResourceManager.GetString("foldererror")
            End Get
        End Property

        Friend ReadOnly Property autor() As String
            Get
                Return ResourceManager.GetString("autor")
            End Get
        End Property

        Friend ReadOnly Property nazwa() As String
            Get
                Return ResourceManager.GetString("nazwa")
            End Get
        End Property

        Friend ReadOnly Property waga() As String
            Get
                Return ResourceManager.GetString("waga")
            End Get
        End Property

        Friend ReadOnly Property downbtn() As String
            Get
                Return ResourceManager.GetString("downbtn")
            End Get
        End Property

        Friend ReadOnly Property aktualizacje() As String
            Get
                Return ResourceManager.GetString("aktualizacje")
            End Get
        End Property

        Friend ReadOnly Property maptab() As String
            Get
                Return ResourceManager.GetString("maptab")
            End Get
        End Property

        Friend ReadOnly Property bustab() As String
            Get
                Return ResourceManager.GetString("bustab")
            End Get
        End Property

        Friend ReadOnly Property downinfo() As String
            Get
                Return ResourceManager.GetString("downinfo")
            End Get
        End Property

        Friend ReadOnly Property selectbus() As String
            Get
                Return ResourceManager.GetString("selectbus")
            End Get
        End Property

        Friend ReadOnly Property selectmap() As String
            Get
                Return ResourceManager.GetString("selectmap")
            End Get
        End Property

        Friend ReadOnly Property fotoload() As String
            Get
                Return ResourceManager.GetString("fotoload")
            End Get
        End Property

        Friend ReadOnly Property infolabel() As String
            Get
                Return ResourceManager.GetString("infolabel")
            End Get
        End Property

        Friend ReadOnly Property usunbtn() As String
            Get
                Return ResourceManager.GetString("usunbtn")
            End Get
        End Property
    End Module
End Namespace
