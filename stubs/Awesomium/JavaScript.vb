' Stand-in for Awesomium, a Chromium-based renderer for .NET that no package registry serves.
' It has no JavaScript engine: JSObject only keeps the handlers bound to it, and JSValue carries
' a string, a boolean, null or undefined.

Namespace Awesomium.Core

    ''' <summary>A script value; the default value is undefined.</summary>
    Public Structure JSValue
        Private Shared ReadOnly NullMarker As New Object
        Private _value As Object

        Public Sub New(value As String)
            _value = value
        End Sub

        Public Shared ReadOnly Property Null As JSValue
            Get
                Dim v As JSValue
                v._value = NullMarker
                Return v
            End Get
        End Property

        Public Overrides Function ToString() As String
            If _value Is Nothing Then Return "undefined"
            If _value Is NullMarker Then Return "null"
            If TypeOf _value Is Boolean Then Return If(CBool(_value), "true", "false")
            Return CStr(_value)
        End Function

        Public Shared Widening Operator CType(value As String) As JSValue
            Return New JSValue(value)
        End Operator

        Public Shared Widening Operator CType(value As Boolean) As JSValue
            Dim v As JSValue
            v._value = value
            Return v
        End Operator

        Public Shared Narrowing Operator CType(value As JSValue) As String
            Return value.ToString
        End Operator

        Public Shared Operator =(a As JSValue, b As JSValue) As Boolean
            Return Object.Equals(a._value, b._value)
        End Operator

        Public Shared Operator <>(a As JSValue, b As JSValue) As Boolean
            Return Not Object.Equals(a._value, b._value)
        End Operator
    End Structure

    Public Delegate Sub JavascriptMethodEventHandler(sender As Object, e As JavascriptMethodEventArgs)

    Public Class JavascriptMethodEventArgs
        Inherits EventArgs

        Public ReadOnly Property MethodName As String
        Public ReadOnly Property Arguments As JSValue()
        Public Property Result As JSValue

        Public Sub New(methodName As String, arguments As JSValue())
            Me.MethodName = methodName
            Me.Arguments = arguments
        End Sub
    End Class

    Public Class JSObject
        Implements IDisposable

        Private ReadOnly _methods As New Dictionary(Of String, JavascriptMethodEventHandler)

        Public Sub Bind(name As String, hasReturnValue As Boolean, handler As JavascriptMethodEventHandler)
            _methods(name) = handler
        End Sub

        ''' <summary>Calls the handler bound to name as a page script would, and returns its Result.</summary>
        Public Function Invoke(name As String, ParamArray arguments As JSValue()) As JSValue
            Dim e As New JavascriptMethodEventArgs(name, arguments)
            _methods(name)(Me, e)
            Return e.Result
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            _methods.Clear()
        End Sub
    End Class

End Namespace
