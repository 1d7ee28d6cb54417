Option Strict On
Option Explicit On


Namespace DCAdmin


    ''' <summary>
    ''' Each delegate is bound to its own completion event args type. A handler must take exactly
    ''' that type, so renaming an args class breaks every handler that uses it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub AddUserInfoCompletedEventHandler(ByVal sender As Object, ByVal e As AddUserInfoCompletedEventArgs)


    ''' <summary>
    ''' Runs when a CheckSpeedChange call finishes. Because sender is typed Object, a handler casts
    ''' it before calling anything on it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub CheckSpeedChangeCompletedEventHandler(ByVal sender As Object, ByVal e As CheckSpeedChangeCompletedEventArgs)


    ''' <summary>
    ''' This pairs by name with SetDCListenerStatusCompletedEventHandler, but each delegate names
    ''' its own args type, so the handlers for the two are written separately.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetDCListenerStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetDCListenerStatusCompletedEventArgs)


    ''' <summary>
    ''' As a Sub delegate it returns nothing, so a GetSpeedChangeStatus handler can pass results on
    ''' only through state it can reach.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetSpeedChangeStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetSpeedChangeStatusCompletedEventArgs)


    ''' <summary>
    ''' Several handlers can be combined on one event of this type, and each is called with the same
    ''' sender and the same args instance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetUsableDCServerCompletedEventHandler(ByVal sender As Object, ByVal e As GetUsableDCServerCompletedEventArgs)


    ''' <summary>
    ''' Built like GetUsableDCServerCompletedEventHandler but bound to
    ''' GetUsableGeoServerCompletedEventArgs instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetUsableGeoServerCompletedEventHandler(ByVal sender As Object, ByVal e As GetUsableGeoServerCompletedEventArgs)

    ''' <summary>
    ''' Declared inside Namespace DCAdmin, so code outside that namespace reaches it through the
    ''' DCAdmin qualifier or an Imports.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetUsableNWInfosCompletedEventHandler(ByVal sender As Object, ByVal e As GetUsableNWInfosCompletedEventArgs)


    ''' <summary>
    ''' There are two user-information delegates, this one and
    ''' GetUserInformation2CompletedEventHandler, and each is bound to its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetUserInformationCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserInformationCompletedEventArgs)


    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub GetUserInformation2CompletedEventHandler(ByVal sender As Object, ByVal e As GetUserInformation2CompletedEventArgs)


    ''' <summary>
    ''' Its args type uses the VarifyStartInvoke spelling too, so a rename has to change both
    ''' together.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub VarifyStartInvokeCompletedEventHandler(ByVal sender As Object, ByVal e As VarifyStartInvokeCompletedEventArgs)


    ''' <summary>
    ''' NoticeEndInvoke has its own delegate and args, and nothing here links its completion to
    ''' VarifyStartInvoke's.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub NoticeEndInvokeCompletedEventHandler(ByVal sender As Object, ByVal e As NoticeEndInvokeCompletedEventArgs)


    ''' <summary>
    ''' The write side of GetDCListenerStatusCompletedEventHandler, with a separate args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub SetDCListenerStatusCompletedEventHandler(ByVal sender As Object, ByVal e As SetDCListenerStatusCompletedEventArgs)


    ''' <summary>
    ''' The last of three speed-change delegates, after CheckSpeedChange and GetSpeedChangeStatus.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>
    Public Delegate Sub SetSpeedChangeStatusCompletedEventHandler(ByVal sender As Object, ByVal e As SetSpeedChangeStatusCompletedEventArgs)

End Namespace
