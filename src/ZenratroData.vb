' Represents one entry as a tree node: six string properties that raise PropertyChanged only when
' their value changes, plus a child Items collection of the same type. The constructor subscribes
' to Items so any change among the children is re-raised from this node as a single Reset
' notification, letting bound views rebuild the list rather than apply individual changes. Items
' has a private setter and is assigned only in the constructor, so that subscription stays
' attached to the collection callers see.
Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms

Public Class ZenratroData
    Implements INotifyPropertyChanged, INotifyCollectionChanged
    Public Event PropertyChanged(sender As Object, e As PropertyChangedEventArgs) Implements INotifyPropertyChanged.PropertyChanged
    Private Sub NotifyPropertyChanged(ByVal propertyName As String)
        ' Property names are passed as literals, so renaming a property means updating its string
        ' too.
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

    Public Event CollectionChanged(sender As Object, e As NotifyCollectionChangedEventArgs) Implements INotifyCollectionChanged.CollectionChanged
    Private Sub NotifyCollectionChanged(sender As Object, e As NotifyCollectionChangedEventArgs)
        ' The incoming args are ignored; listeners always get Reset with this node as sender, not
        ' the child collection.
        RaiseEvent CollectionChanged(Me, New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Reset))
    End Sub

    Sub New()
        Items = New ObservableCollection(Of ZenratroData)()
        AddHandler Items.CollectionChanged, AddressOf NotifyCollectionChanged
    End Sub

    Private _items As ObservableCollection(Of ZenratroData)
    Public Property Items As ObservableCollection(Of ZenratroData)
        Get
            Return _items
        End Get
        Private Set(value As ObservableCollection(Of ZenratroData))
            _items = value
        End Set
    End Property

    Private _Titel As String
    Public Property Titel As String
        Get
            Return _Titel
        End Get
        Set(value As String)
            ' Shared String.Equals tolerates Nothing on either side, so setting Nothing twice
            ' raises no event; the other plain string properties follow the same pattern.
            If Not String.Equals(value, _Titel) Then
                _Titel = value
                NotifyPropertyChanged("Titel")
            End If
        End Set
    End Property

    Private _Brugernavn As String
    Public Property Brugernavn As String
        Get
            Return _Brugernavn
        End Get
        Set(value As String)
            If Not String.Equals(value, _Brugernavn) Then
                _Brugernavn = value
                NotifyPropertyChanged("Brugernavn")
            End If
        End Set
    End Property

    Private _Adgangskode As String
    Public Property Adgangskode As String
        Get
            Return _Adgangskode
        End Get
        Set(value As String)
            If Not String.Equals(value, _Adgangskode) Then
                _Adgangskode = value
                NotifyPropertyChanged("Adgangskode")
            End If
        End Set
    End Property

    Private _Hjemmeside As String
    Public Property Hjemmeside As String
        Get
            Return _Hjemmeside
        End Get
        Set(value As String)
            If Not String.Equals(value, _Hjemmeside) Then
                _Hjemmeside = value
                NotifyPropertyChanged("Hjemmeside")
            End If
        End Set
    End Property

    Private _Noter As String
    Public Property Noter As String
        Get
            Return _Noter
        End Get
        Set(value As String)
            If Not String.Equals(value, _Noter) Then
                _Noter = value
                NotifyPropertyChanged("Noter")
            End If
        End Set
    End Property

    Private _Billede As String
    Public Property Billede As String
        Get
            Return _Billede
        End Get
        Set(value As String)
            ' Nothing is stored as String.Empty and always raises, even when the value was already
            ' empty; a first non-null value always raises because Equals against Nothing is False.
            If value IsNot Nothing Then
                If Not value.Equals(_Billede) Then
                    _Billede = value
                    NotifyPropertyChanged("Billede")
                End If
            Else
                _Billede = String.Empty
                NotifyPropertyChanged("Billede")
            End If
        End Set
    End Property
End Class
