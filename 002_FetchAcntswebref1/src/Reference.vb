' Carries the outcome of asynchronous web service calls back to the caller, with one
' event-argument class per operation plus handler delegate types for some of them. Each argument
' class takes an object array, an exception, a cancellation flag and the caller's user state,
' passing the last three to AsyncCompletedEventArgs and keeping the array for itself. Reading
' Result first checks the stored error and cancellation state, then converts the first array
' element to String. A handler should test Error or Cancelled before reading Result, because the
' check throws instead of returning a value. With Option Strict Off, conversions here may be
' resolved at run time rather than rejected at compile time.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Handler shape for the Check_Reg1 completion event: the sender plus a
''' Check_Reg1CompletedEventArgs whose Result throws if the call failed or was cancelled.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
Public Delegate Sub Check_Reg1CompletedEventHandler(ByVal sender As Object, ByVal e As Check_Reg1CompletedEventArgs)

''' <summary>
''' Handler shape for Check_Reg completion; a method with a matching (Object,
''' Check_RegCompletedEventArgs) signature can be attached with AddHandler.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
Public Delegate Sub Check_RegCompletedEventHandler(ByVal sender As Object, ByVal e As Check_RegCompletedEventArgs)

''' <summary>
''' Handler shape for Exec completion; the handler should check e.Error before reading e.Result,
''' because Result rethrows a stored failure.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
Public Delegate Sub ExecCompletedEventHandler(ByVal sender As Object, ByVal e As ExecCompletedEventArgs)

''' <summary>
''' Handler shape for F_ENCRYPT completion; the returned string is reached through e.Result once no
''' error or cancellation is recorded.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
Public Delegate Sub F_ENCRYPTCompletedEventHandler(ByVal sender As Object, ByVal e As F_ENCRYPTCompletedEventArgs)

''' <summary>
''' Handler shape for GetAccountsData completion; e.UserState gives back whatever token was supplied
''' when the call started, so overlapping calls can be told apart.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
Public Delegate Sub GetAccountsDataCompletedEventHandler(ByVal sender As Object, ByVal e As GetAccountsDataCompletedEventArgs)

''' <summary>
''' Handler shape for GetClientId completion, following the standard (sender, event args) pattern
''' used by AsyncCompletedEventArgs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
Public Delegate Sub GetClientIdCompletedEventHandler(ByVal sender As Object, ByVal e As GetClientIdCompletedEventArgs)

''' <summary>
''' Handler shape for GetClientString completion; e.Cancelled being True means reading e.Result will
''' throw InvalidOperationException.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
Public Delegate Sub GetClientStringCompletedEventHandler(ByVal sender As Object, ByVal e As GetClientStringCompletedEventArgs)

''' <summary>
''' Handler shape for GetDate1 completion; it is kept separate from the GetDate handler because each
''' takes its own argument type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
Public Delegate Sub GetDate1CompletedEventHandler(ByVal sender As Object, ByVal e As GetDate1CompletedEventArgs)

''' <summary>
''' Handler shape for GetDate completion; only GetDateCompletedEventArgs fits its second parameter.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
Public Delegate Sub GetDateCompletedEventHandler(ByVal sender As Object, ByVal e As GetDateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class PaymentUpdateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw return values of the call; only index 0 is read, as the String result.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' The array reference is stored, not copied, so later changes to that array show through
    ''' Result; the other three values go to the base class, which exposes them as Error, Cancelled
    ''' and UserState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class must receive the exception and cancel flag here, because
        ' RaiseExceptionIfNecessary later relies on them.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Throws TargetInvocationException wrapping Error when an error was stored, otherwise
            ' InvalidOperationException if Cancelled is True; the error check comes first, so a
            ' failed call reports its error even when it is also flagged as cancelled.
            Me.RaiseExceptionIfNecessary
            ' For example, results(0) = "Done" returns "Done"; Nothing returns Nothing; a null
            ' array raises NullReferenceException; and an empty array raises
            ' IndexOutOfRangeException.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetPaymentDetailCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the values returned by the call; element 0 becomes Result.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend scope keeps construction inside this assembly, while code outside can still read the
    ''' instance.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Fails fast on an error or cancellation, so Result never hands back a partial value
            ' from a failed call.
            Me.RaiseExceptionIfNecessary
            ' CType on an Object uses VB run-time conversion, so a boxed Integer 42 in slot 0
            ' would come back as "42" rather than failing the cast.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class UpdateAccountsDataCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Shared by reference with whoever built the array; Result reads slot 0 at the moment it is
    ''' accessed.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Same construction order as the other argument classes: base state first, then the results
    ''' array.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Guards Result: a stored exception is rethrown wrapped in TargetInvocationException,
            ' so callers that catch errors must look at InnerException for the original.
            Me.RaiseExceptionIfNecessary
            ' Only the first returned value is used; any further array elements are ignored.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class Check_RegCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Return payload of the Check_Reg call; read only through Result.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Exception, cancellation and user state go to AsyncCompletedEventArgs, which makes them
    ''' readable as Error, Cancelled and UserState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Reading Result after a cancelled call throws InvalidOperationException instead of
            ' returning Nothing.
            Me.RaiseExceptionIfNecessary
            ' Slot 0 is converted to String; if slot 0 is Nothing, Result is Nothing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class Check_Reg1CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Kept separate from the base-class state; holds the Check_Reg1 return values.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Matches the constructor shape of the sibling classes, so it is built the same way as they
    ''' are.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Error takes precedence over Cancelled in this check.
            Me.RaiseExceptionIfNecessary
            ' A result of "" passes through unchanged as an empty string.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class addclientCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Returned values for addclient; the string answer sits at index 0.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Assigns the array last; the base constructor does not use it.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Propagates a stored failure as TargetInvocationException before any conversion is
            ' tried.
            Me.RaiseExceptionIfNecessary
            ' Conversion failure is possible only if slot 0 holds an object that VB cannot turn
            ' into a String, which throws InvalidCastException.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class MapprocCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Mapproc return values, read only through Result.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' No validation is done here; a null or empty array is accepted and fails only when Result is
    ''' read.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Both the error and the cancellation case stop here, before the array is touched.
            Me.RaiseExceptionIfNecessary
            ' Yields the first return value as text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class F_ENCRYPTCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds what F_ENCRYPT returned; Result reads index 0 unchanged apart from the String
    ''' conversion.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Standard four-part construction: return values, failure, cancel flag and caller token.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Rethrows the stored failure so a handler cannot mistake a failed call for an empty
            ' result.
            Me.RaiseExceptionIfNecessary
            ' The string is returned exactly as stored; no trimming or decoding happens here.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class show_clientCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Return values for show_client.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Error, Cancelled and UserState become readable on this instance through the base class.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Result is guarded, but Error, Cancelled and UserState can be read freely without
            ' throwing.
            Me.RaiseExceptionIfNecessary
            ' For slot 0 = "abc", Result is "abc"; for slot 0 = Nothing, Result is Nothing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class setdate738CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Return values for setdate738; the value is text whatever the underlying data is.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' The user state handed in here comes back unchanged as UserState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Stops with an exception when the call ended in error or cancellation.
            Me.RaiseExceptionIfNecessary
            ' A date returned as a boxed DateTime would be turned into text by VB's run-time
            ' conversion rules rather than rejected.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class startappCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' startapp return values.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Constructor order matters only in that MyBase.New must run first, as VB requires.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Validation happens on every read of Result, not once at construction.
            Me.RaiseExceptionIfNecessary
            ' Reads the single meaningful element of the returned array.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class delappCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Return values of delapp, reachable only through Result.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Inputs are stored without checks, so this class never throws during construction.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Throws TargetInvocationException or InvalidOperationException instead of returning
            ' when the call did not complete normally.
            Me.RaiseExceptionIfNecessary
            ' Slot 0 converted to String; a missing slot raises IndexOutOfRangeException.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class updtappCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' updtapp return values.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Same construction pattern as the sibling classes; the stored array is not copied.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Must run before the array read so a failed call never reaches the cast.
            Me.RaiseExceptionIfNecessary
            ' Returns the first value as a String.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class setagsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' setags return values; only index 0 is read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Hands the failure and cancellation state to the base class for RaiseExceptionIfNecessary.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Rethrows the stored failure each time Result is read.
            Me.RaiseExceptionIfNecessary
            ' Converts slot 0; Nothing stays Nothing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class setmacsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Return values for setmacs.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Same construction as the other argument classes: base state first, then the array.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Raises an exception if the call failed or was cancelled.
            Me.RaiseExceptionIfNecessary
            ' Example: slot 0 = "1" gives Result "1".
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class countmacCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Return values for countmac; even a numeric answer is exposed as text.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Stores the returned values after initialising the base state.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Guard against reading the result of a failed or cancelled call.
            Me.RaiseExceptionIfNecessary
            ' A boxed number such as 7 in slot 0 would come back as "7" through VB's conversion
            ' rules.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class showmacsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' showmacs return values.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' The caller token passes through unchanged to UserState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Rethrows the recorded failure, wrapped, before any value is read.
            Me.RaiseExceptionIfNecessary
            ' Returns slot 0 as a String.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class showallmacsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' showallmacs return values, read only by Result.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Same pattern as showmacsCompletedEventArgs; only the class identity differs.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Error takes precedence over Cancelled here as well.
            Me.RaiseExceptionIfNecessary
            ' Returns the first element converted to String.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class delmacCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' delmac return values.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Arguments stored as given, without checks.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' A cancelled delmac call throws here instead of yielding a value.
            Me.RaiseExceptionIfNecessary
            ' Converts and returns slot 0.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class delagsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' delags return values.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Stores the return values after base initialisation.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Throws for a failed or cancelled call.
            Me.RaiseExceptionIfNecessary
            ' Returns the first return value as text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class setdate739CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' setdate739 return values; separate from setdate738 only as a distinct type.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Same construction pattern as setdate738CompletedEventArgs.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Failure and cancellation surface here rather than at construction.
            Me.RaiseExceptionIfNecessary
            ' Slot 0 as String.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetDateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' GetDate return values; the date arrives as text, and parsing it is left to the caller.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Handed to GetDateCompletedEventHandler listeners, which read the date through Result.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' The check must come before reading the array, or a failed call would surface as a
            ' null or index error instead of its real exception.
            Me.RaiseExceptionIfNecessary
            ' Returns the date text exactly as received.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetAccountsDataCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' GetAccountsData return values; the whole payload is the single string at index 0.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Pairs with GetAccountsDataCompletedEventHandler as its argument type.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Lets a handler catch TargetInvocationException and inspect InnerException for the
            ' underlying failure.
            Me.RaiseExceptionIfNecessary
            ' A large payload is returned as one String without any splitting or parsing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetDepositorsAcsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' GetDepositorsAcs return values.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Same construction pattern: base state first, then the array.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Raises the stored error or the cancellation before any value is read.
            Me.RaiseExceptionIfNecessary
            ' Returns slot 0 as text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ExecCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Exec return values.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Used as the argument type of ExecCompletedEventHandler.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' A handler that reads Result without checking Error first will see the failure
            ' rethrown here.
            Me.RaiseExceptionIfNecessary
            ' Any text the call returned is passed back as is.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetDepositsDataCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' GetDepositsData return values.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Stores the values as given, without checks.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Throws when the call did not finish normally.
            Me.RaiseExceptionIfNecessary
            ' Slot 0 as String.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetReceiptsDataDCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' GetReceiptsDataD return values, a type distinct from GetReceiptsDataCompletedEventArgs.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Same constructor shape as its sibling classes.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Rethrows the stored failure or reports cancellation.
            Me.RaiseExceptionIfNecessary
            ' Converts the first element to a String.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetReceiptsDataCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' GetReceiptsData return values.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Base state is initialised before the array is kept.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Checks the stored error and cancel flag on every read.
            Me.RaiseExceptionIfNecessary
            ' Returns slot 0 as text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class InsertLocationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' InsertLocation return values; any status text is carried in slot 0.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Stores the arguments unchanged.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' A failed insert surfaces here as TargetInvocationException, not as an empty string.
            Me.RaiseExceptionIfNecessary
            ' Returns whatever text the call produced.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetLocationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' GetLocation return values.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Same construction pattern as the other argument classes.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Throws when an error or cancellation was recorded.
            Me.RaiseExceptionIfNecessary
            ' Slot 0 converted to String.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class InsertAccountsDataCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' InsertAccountsData return values.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Stores the values after base initialisation.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' A failed or cancelled call throws here.
            Me.RaiseExceptionIfNecessary
            ' Returns the first value as text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class InsertDepositsDataCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' InsertDepositsData return values.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Stores the arguments without checks.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Rethrows the stored failure before conversion.
            Me.RaiseExceptionIfNecessary
            ' Slot 0 as a String.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class InsertReceiptsDataDCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' InsertReceiptsDataD return values.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Same construction pattern as its sibling classes.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Raises the recorded error or the cancellation.
            Me.RaiseExceptionIfNecessary
            ' Returns the first element as text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class InsertReceiptsDataCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' InsertReceiptsData return values.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Base state is set before the array is stored.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Throws if the call failed or was cancelled.
            Me.RaiseExceptionIfNecessary
            ' Converts slot 0 to a String.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class UpdateLoginDetailsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' UpdateLoginDetails return values.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Stores the inputs unchanged.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' A failed update is reported by an exception here, not by a special return value.
            Me.RaiseExceptionIfNecessary
            ' Returns slot 0 as text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class LoginCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Login return values.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Same construction pattern as the other argument classes.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' When Login fails or is cancelled, reading Result throws rather than returning
            ' Nothing.
            Me.RaiseExceptionIfNecessary
            ' Returns the Login answer from slot 0 as a String.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class Reg_Mac_IdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Reg_Mac_Id return values.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Stores the arguments after base initialisation.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Throws for an error or a cancellation.
            Me.RaiseExceptionIfNecessary
            ' Slot 0 as text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetClientIdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' GetClientId return values; the identifier comes back as a String even if it looks numeric.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Argument type for GetClientIdCompletedEventHandler.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Reports failure before the identifier is read.
            Me.RaiseExceptionIfNecessary
            ' For example, a returned "0012" keeps its leading zeros because no numeric conversion
            ' takes place.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetClientStringCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' GetClientString return values.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Argument type for GetClientStringCompletedEventHandler.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Throws when the call failed or was cancelled.
            Me.RaiseExceptionIfNecessary
            ' Returns the first value as a String.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetDate1CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' GetDate1 return values, kept apart from GetDateCompletedEventArgs.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Argument type for GetDate1CompletedEventHandler.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Raises the stored error or the cancellation before any value is returned.
            Me.RaiseExceptionIfNecessary
            ' Returns the date text from slot 0 without parsing it.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class
