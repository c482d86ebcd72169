Option Strict Off
Option Explicit On

' The Companys enum of the Other_t.other web-service proxy (Franminder__Broadcast_ByCo parameters), in the shape "Add Web Reference" generates.

Namespace Other_t
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wser.servicehost.example/pulsar/actions/")>  _
    Public Enum Companys
        
        '''<remarks/>
        JalroTix
        
        '''<remarks/>
        Garsarel
    End Enum
    
End Namespace
