Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources2
        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Resources2", GetType(Resources2).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property cqb() As String
            Get
                Return ResourceManager.GetString("cqb", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cqf() As String
            Get
                Return ResourceManager.GetString("cqf", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cqg() As String
            Get
                Return ResourceManager.GetString("cqg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cqh() As String
            Get
                Return ResourceManager.GetString("cqh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cqi() As String
            Get
                Return ResourceManager.GetString("cqi", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property dow() As String
            Get
                Return ResourceManager.GetString("dow", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property dpe() As String
            Get
                Return ResourceManager.GetString("dpe", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property dtd() As String
            Get
                Return ResourceManager.GetString("dtd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property dtf() As String
            Get
                Return ResourceManager.GetString("dtf", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property dtg() As String
            Get
                Return ResourceManager.GetString("dtg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property dth() As String
            Get
                Return ResourceManager.GetString("dth", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property dto() As String
            Get
                Return ResourceManager.GetString("dto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property dtp() As String
            Get
                Return ResourceManager.GetString("dtp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property dtq() As String
            Get
                Return ResourceManager.GetString("dtq", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ecd() As String
            Get
                Return ResourceManager.GetString("ecd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property efr() As String
            Get
                Return ResourceManager.GetString("efr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property eix() As String
            Get
                Return ResourceManager.GetString("eix", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ele() As String
            Get
                Return ResourceManager.GetString("ele", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property erd() As String
            Get
                Return ResourceManager.GetString("erd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property erj() As String
            Get
                Return ResourceManager.GetString("erj", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property erk() As String
            Get
                Return ResourceManager.GetString("erk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ero() As String
            Get
                Return ResourceManager.GetString("ero", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property erp() As String
            Get
                Return ResourceManager.GetString("erp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property etc() As String
            Get
                Return ResourceManager.GetString("etc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property etd() As String
            Get
                Return ResourceManager.GetString("etd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ete() As String
            Get
                Return ResourceManager.GetString("ete", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property etf() As String
            Get
                Return ResourceManager.GetString("etf", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property etg() As String
            Get
                Return ResourceManager.GetString("etg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property etn() As String
            Get
                Return ResourceManager.GetString("etn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property etu() As String
            Get
                Return ResourceManager.GetString("etu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property euf() As String
            Get
                Return ResourceManager.GetString("euf", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property eug() As String
            Get
                Return ResourceManager.GetString("eug", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property euh() As String
            Get
                Return ResourceManager.GetString("euh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property euo() As String
            Get
                Return ResourceManager.GetString("euo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property euu() As String
            Get
                Return ResourceManager.GetString("euu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property eux() As String
            Get
                Return ResourceManager.GetString("eux", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property evh() As String
            Get
                Return ResourceManager.GetString("evh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property evk() As String
            Get
                Return ResourceManager.GetString("evk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property evl() As String
            Get
                Return ResourceManager.GetString("evl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property evn() As String
            Get
                Return ResourceManager.GetString("evn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property evo() As String
            Get
                Return ResourceManager.GetString("evo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property evp() As String
            Get
                Return ResourceManager.GetString("evp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property evr() As String
            Get
                Return ResourceManager.GetString("evr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property evs() As String
            Get
                Return ResourceManager.GetString("evs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property evt() As String
            Get
                Return ResourceManager.GetString("evt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property evu() As String
            Get
                Return ResourceManager.GetString("evu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property evv() As String
            Get
                Return ResourceManager.GetString("evv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property evw() As String
            Get
                Return ResourceManager.GetString("evw", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property evx() As String
            Get
                Return ResourceManager.GetString("evx", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ewa() As String
            Get
                Return ResourceManager.GetString("ewa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ewb() As String
            Get
                Return ResourceManager.GetString("ewb", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ewd() As String
            Get
                Return ResourceManager.GetString("ewd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ewh() As String
            Get
                Return ResourceManager.GetString("ewh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ewi() As String
            Get
                Return ResourceManager.GetString("ewi", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ewz() As String
            Get
                Return ResourceManager.GetString("ewz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property exc() As String
            Get
                Return ResourceManager.GetString("exc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property exk() As String
            Get
                Return ResourceManager.GetString("exk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property exx() As String
            Get
                Return ResourceManager.GetString("exx", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property exz() As String
            Get
                Return ResourceManager.GetString("exz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property eya() As String
            Get
                Return ResourceManager.GetString("eya", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property eye() As String
            Get
                Return ResourceManager.GetString("eye", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property eyf() As String
            Get
                Return ResourceManager.GetString("eyf", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property eyg() As String
            Get
                Return ResourceManager.GetString("eyg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property eyh() As String
            Get
                Return ResourceManager.GetString("eyh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property eyk() As String
            Get
                Return ResourceManager.GetString("eyk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property eyl() As String
            Get
                Return ResourceManager.GetString("eyl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fgv() As String
            Get
                Return ResourceManager.GetString("fgv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property gji() As String
            Get
                Return ResourceManager.GetString("gji", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property gjm() As String
            Get
                Return ResourceManager.GetString("gjm", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property gju() As String
            Get
                Return ResourceManager.GetString("gju", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property hcp() As String
            Get
                Return ResourceManager.GetString("hcp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property hdb() As String
            Get
                Return ResourceManager.GetString("hdb", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property hh() As String
            Get
                Return ResourceManager.GetString("hh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property jgv() As String
            Get
                Return ResourceManager.GetString("jgv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nbe() As String
            Get
                Return ResourceManager.GetString("nbe", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nrx() As String
            Get
                Return ResourceManager.GetString("nrx", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nsr() As String
            Get
                Return ResourceManager.GetString("nsr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nwo() As String
            Get
                Return ResourceManager.GetString("nwo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nxy() As String
            Get
                Return ResourceManager.GetString("nxy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nyc() As String
            Get
                Return ResourceManager.GetString("nyc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property the() As String
            Get
                Return ResourceManager.GetString("the", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property vab() As String
            Get
                Return ResourceManager.GetString("vab", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property vaw() As String
            Get
                Return ResourceManager.GetString("vaw", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
