Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' Typed access to the project's string resources (Resources.resx).
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("BelvaZa.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property DialogNewLabelMsgBox0() As String
            Get
                Return ResourceManager.GetString("DialogNewLabelMsgBox0")
            End Get
        End Property

        Friend ReadOnly Property DialogNewLabelMsgBox1() As String
            Get
                Return ResourceManager.GetString("DialogNewLabelMsgBox1")
            End Get
        End Property

        Friend ReadOnly Property DialogNewLabelMsgBox2() As String
            Get
                Return ResourceManager.GetString("DialogNewLabelMsgBox2")
            End Get
        End Property

        Friend ReadOnly Property NewLabelDialogBox4() As String
            Get
                Return ResourceManager.GetString("NewLabelDialogBox4")
            End Get
        End Property

        Friend ReadOnly Property NewLabelDialogBox5() As String
            Get
                Return ResourceManager.GetString("NewLabelDialogBox5")
            End Get
        End Property

        Friend ReadOnly Property SectionDir() As String
            Get
                Return ResourceManager.GetString("SectionDir")
            End Get
        End Property

        Friend ReadOnly Property defaultprinterfont() As String
            Get
                Return ResourceManager.GetString("defaultprinterfont")
            End Get
        End Property

        Friend ReadOnly Property str0() As String
            Get
                Return ResourceManager.GetString("str0")
            End Get
        End Property

        Friend ReadOnly Property str1() As String
            Get
                Return ResourceManager.GetString("str1")
            End Get
        End Property
    End Module
End Namespace
