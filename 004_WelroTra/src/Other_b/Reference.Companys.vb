Option Strict Off
Option Explicit On

' The Companys enum of the Other_b.other web-service proxy (Franminder__Broadcast_ByCo parameters), in the shape "Add Web Reference" generates.

Namespace Other_b
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.service.example/actions/")>  _
    Public Enum Companys
        
        '''<remarks/>
        JalroTix
        
        '''<remarks/>
        Garsarel
    End Enum
    
End Namespace
