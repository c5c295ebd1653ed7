Option Strict On
Option Explicit On

Namespace My.Resources

    'Strongly typed access to the project's resources (My/Resources.resx).
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("newstm32.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property C1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("C1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property C10() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("C10", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property C11() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("C11", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property C12() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("C12", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property C2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("C2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property C3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("C3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property C4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("C4", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property C5() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("C5", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property C6() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("C6", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property C7() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("C7", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property C8() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("C8", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property C9() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("C9", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D10() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D10", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D11() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D11", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D12() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D12", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D13", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D14() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D14", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D4", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D5() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D5", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D6() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D6", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D7() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D7", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D8() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D8", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D9() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D9", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property F0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("F0", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property F1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("F1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property F10() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("F10", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property F11() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("F11", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property F12() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("F12", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property F13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("F13", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property F14() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("F14", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property F2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("F2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property F3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("F3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property F4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("F4", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property F5() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("F5", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property F6() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("F6", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property F7() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("F7", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property F8() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("F8", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property F9() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("F9", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property H1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("H1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property H10() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("H10", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property H11() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("H11", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property H12() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("H12", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property H13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("H13", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property H14() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("H14", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property H15() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("H15", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property H2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("H2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property H3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("H3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property H4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("H4", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property H5() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("H5", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property H6() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("H6", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property H7() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("H7", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property H8() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("H8", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property H9() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("H9", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property J0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("J0", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property J1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("J1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property J10() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("J10", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property J2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("J2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property J3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("J3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property J4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("J4", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property J5() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("J5", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property J6() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("J6", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property J7() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("J7", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property J8() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("J8", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property J9() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("J9", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L0", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L10() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L10", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L11() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L11", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L12() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L12", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L13", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L14() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L14", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L15() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L15", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L17() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L17", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L18() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L18", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L19() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L19", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L20() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L20", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L21() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L21", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L4", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L5() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L5", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L6() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L6", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L7() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L7", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L8() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L8", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L9() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L9", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Play() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Play", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property R0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("R0", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property R1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("R1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property R10() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("R10", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property R11() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("R11", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property R12() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("R12", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property R13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("R13", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property R14() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("R14", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property R15() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("R15", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property R2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("R2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property R3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("R3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property R4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("R4", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property R5() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("R5", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property R6() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("R6", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property R7() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("R7", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property R8() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("R8", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property R9() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("R9", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TxTGif1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TxTGif1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("0", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
