' Carries the outcome of an asynchronous GenerateEquation web service call to completion handlers,
' exposing the first returned value as an Equation once any stored error or cancellation has been
' surfaced.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GenerateEquationCompletedEventHandler(ByVal sender As Object, ByVal e As GenerateEquationCompletedEventArgs)

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Class GenerateEquationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Equation
        Get
            ' Throws if the call failed or was cancelled, so a handler cannot read a result that
            ' was never filled in.
            Me.RaiseExceptionIfNecessary
            ' Only element zero is read, so the results array must hold at least one item.
            Return CType(Me.results(0),Equation)
        End Get
    End Property
End Class
