' Stand-in for the object builder: creates classes and injects what their attributes mark.
Imports Microsoft.Practices.CompositeUI

Namespace Microsoft.Practices.ObjectBuilder

    <AttributeUsage(AttributeTargets.Property)>
    Public Class CreateNewAttribute
        Inherits Attribute
    End Class

    <AttributeUsage(AttributeTargets.Constructor)>
    Public Class InjectionConstructorAttribute
        Inherits Attribute
    End Class

    Public NotInheritable Class Builder
        Private Sub New()
        End Sub

        ''' <summary>Creates the type through its marked constructor (else its public one), fills
        ''' its marked properties and joins it to the event broker.</summary>
        Public Shared Function BuildNew(type As Type, workItem As WorkItem) As Object
            Dim ctor = type.GetConstructors().FirstOrDefault(Function(c) c.IsDefined(GetType(InjectionConstructorAttribute), True))
            If ctor Is Nothing Then ctor = type.GetConstructors()(0)
            Dim args = ctor.GetParameters().Select(Function(p) Resolve(p.ParameterType, workItem)).ToArray()
            Dim item = ctor.Invoke(args)
            For Each prop In type.GetProperties()
                If prop.IsDefined(GetType(ServiceDependencyAttribute), True) Then
                    prop.SetValue(item, Resolve(prop.PropertyType, workItem), Nothing)
                ElseIf prop.IsDefined(GetType(CreateNewAttribute), True) Then
                    prop.SetValue(item, BuildNew(prop.PropertyType, workItem), Nothing)
                End If
            Next
            workItem.EventTopics.Register(item)
            Return item
        End Function

        ''' <summary>A WorkItem dependency is the building work item itself; any other is a service.</summary>
        Private Shared Function Resolve(dependencyType As Type, workItem As WorkItem) As Object
            If dependencyType Is GetType(WorkItem) Then Return workItem
            Return workItem.Services.Get(dependencyType, True)
        End Function
    End Class

End Namespace
