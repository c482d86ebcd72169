' Supplies two fixed sample JSON payloads for one dispatched roadside job. Each is exposed as a
' shared read-only string property. Each property returns a compile-time constant literal, so
' every read yields identical text; callers that need objects must deserialize the string
' themselves. The two payloads have the same shape and almost all the same values. They differ
' only in the current status block, the purchase order number and the disablement contact name, so
' together they describe the same job at two points in its life. Nothing is stored between calls,
' and the properties can be read in any order.
Imports System.Web.Script.Serialization
Imports Newtonsoft.Json
Namespace PRIRELOR.Digital.Sybevia
''' <summary>
''' Has no instance members. Both properties are Shared, so they are read through the class name
''' without creating an instance.
''' </summary>
Public Class Examples

    ''' <summary>
    ''' Returns the earlier form of the job: currentStatus carries code "2" with description "NEW",
    ''' poNumber is an empty string, and the disablement contact name is empty. Friend limits access
    ''' to code in the same assembly.
    ''' </summary>
    Friend Shared ReadOnly Property Job__New() As String
        Get
            ' In this multi-line Visual Basic literal, each doubled quote becomes one quote
            ' character, so ""code"" appears in the value as "code". The line breaks and
            ' indentation are also kept in the resulting string. Several numeric-looking values
            ' are JSON strings, such as the status code, dispatchRequestNumber and driver
            ' externalDriverId, while etaInMinutes and driverId are JSON numbers. Any type this
            ' text is deserialized into must accept those kinds. The payload holds two signatures
            ' entries and one equipmentList entry, and that entry repeats the single equipment
            ' object.
            Const data As String = "{
  ""comments"": [
    {
      ""commentCode"": ""DLC"",
      ""displayText"": ""Disablement Location"",
      ""commentText"": ""be careful with dog in the back yard.""
    }
  ],
  ""statusHistory"": null,
  ""serviceType"": ""CDU"",
  ""coverage"": """",
  ""dispatchRequestNumber"": ""732458834"",
  ""dispatchSource"": ""eDispatch"",
  ""urgency"": ""STANDARD"",
  ""referenceNumber"": null,
  ""poNumber"": """",
  ""problem"": ""Unlock"",
  ""equipment"": {
    ""type"": ""LightDutyFlatbed"",
    ""equipmentId"": null
  },
  ""receivedTime"": ""20150121T14: 55: 06Z"",
  ""acceptedTime"": ""20150121T14: 55: 26Z"",
  ""currentStatus"": {
    ""code"": ""2"",
    ""description"": ""NEW"",
    ""eta"": 0,
    ""reason"": null,
    ""reasonCode"": 0,
    ""source"": ""RoadsideconnectPLACEHOLDER_SOURCE_ID"",
    ""extJobId"": null,
    ""latitude"": 0,
    ""longitude"": 0,
    ""statusTime"": ""20150121T09: 55: 26"",
    ""driverId"": 123456,
    ""externalDriverId"": ""232332"",
    ""reportedBy"": ""Dispatcher"",
    ""event"": null
  },
  ""etaStatusCode"": 0,
  ""vehicle"": {
    ""vin"": null,
    ""year"": ""2007"",
    ""state"": null,
    ""make"": ""Hyundai"",
    ""mileage"": 0,
    ""model"": ""SantaFe"",
    ""color"": ""Unknown"",
    ""plate"": null,
    ""VehicleType"": null,
    ""driveTrainType"": null,
    ""fuelType"": null
  },
  ""disablementLocation"": {
    ""contactInfo"": {
      ""callbackNumber"": ""1212112112"",
      ""name"": """",
      ""phone"": null
    },
    ""dropInstructions"": null,
    ""garageClearanceHeight"": null,
    ""garageLevel"": null,
    ""isDriverWithVehicle"": true,
    ""nightDropOff"": false,
    ""parked"": false,
    ""address1"": ""100 Sample Dr"",
    ""address2"": null,
    ""crossStreet"": ""DrewfallsDr"",
    ""landmark"": null,
    ""locationType"": null,
    ""city"": ""Richmond"",
    ""poi1"": null,
    ""poi2"": null,
    ""state"": ""TX"",
    ""postalCode"": ""77407"",
    ""lat"": 29.68697143715451,
    ""lng"": 95.7644752123639
  },
  ""towDestination"": {
    ""contactInfo"": {
      ""callbackNumber"": null,
      ""name"": ""HUBHYUNDAIWEST"",
      ""phone"": ""7813063258""
    },
    ""nightDropOff"": false,
    ""address1"": ""17007 KATY FREEWAY"",
    ""address2"": null,
    ""crossStreet"": null,
    ""landmark"": """",
    ""locationType"": ""Dealership"",
    ""city"": ""z9"",
    ""poi1"": null,
    ""poi2"": null,
    ""state"": ""ZZ"",
    ""postalCode"": ""77094"",
    ""lat"": 29.7845,
    ""lng"": 95.6785
  },
  ""assignedDriver"": {
    ""driverId"": 123456,
    ""externalDriverId"": ""232332"",
    ""name"": ""tom123"",
    ""status"": null,
    ""equipment"": null,
    ""currentLocation"": null,
    ""gpsTracking"": false,
    ""profilePictureUrl"": null,
    ""smartPhone"": false,
    ""cellPhone"": null,
    ""officePhone"": null,
    ""officeEmail"": null,
    ""disablementLocation"": null,
    ""serviceType"": null,
    ""username"": null,
    ""onDuty"": false,
    ""profileLastUpdatedAt"": ""00010101T00: 00: 00""
  },
  ""eta"": ""20150121T15: 40: 26"",
  ""etaInMinutes"": 45,
  ""revisedEta"": ""20150121T15: 40: 26"",
  ""revisedEtaInMinutes"": 0,
  ""etaRevisionCount"": 1,
  ""responseTimeExtCount"": 0,
  ""dispatcherContactNumber"": null,
  ""dispatcher"": null,
  ""signatures"": [
    {
      ""signatureId"": ""244254"",
      ""signeeName"": ""Smith"",
      ""signeeType"": ""Employee"",
      ""signatureReason"": ""Pre-existing Damages"",
      ""locationType"": ""Tow Location"",
      ""latitude"": 72.3434,
      ""longitude"": -182.43543,
      ""dispatchStatusCode"": ""20"",
      ""capturedDateTime"": ""12/21/2012 11:28 AM"",
      ""signatureUrl"": ""/dispatches/354235235/signatures/234234/picture""
    },
    {
      ""signatureId"": ""24424"",
      ""signeeName"": ""Joe"",
      ""signeeType"": ""Employee"",
      ""signatureReason"": ""Pre-existing Damages"",
      ""locationType"": ""Tow Location"",
      ""latitude"": 72.3434,
      ""longitude"": -182.43543,
      ""dispatchStatusCode"": ""20"",
      ""capturedDateTime"": ""12/21/2012 11:45 AM"",
      ""signatureUrl"": ""/dispatches/354235235/signatures/24424/picture""
    }
  ],
  ""equipmentList"": [
    {
      ""type"": ""LightDutyFlatbed"",
      ""equipmentId"": null
    }
  ]
}"
            ' The value is a constant, so every caller receives the same text. Because .NET
            ' strings are immutable, no caller can change what another caller reads.
            Return data
        End Get
    End Property

    ''' <summary>
    ''' Returns the later form of the same job: currentStatus carries code "10" with description
    ''' "ASSIGNED", poNumber is non-empty, and the disablement contact has a name. Every other field
    ''' matches Job__New, including the assigned driver and the driverId inside currentStatus.
    ''' Comparing the two payloads therefore isolates exactly these status, purchase order and
    ''' contact changes.
    ''' </summary>
    Friend Shared ReadOnly Property Job_Approved() As String
        Get
            ' Uses the same key set and nesting as the Job__New literal, so both strings can be
            ' deserialized into the same target type. If a key or a value type is edited in only
            ' one literal, the two samples stop matching and code that reads both may see one of
            ' them fail or lose fields. Within the currentStatus block, the nested eta and
            ' reasonCode values are numbers, while the top-level eta and revisedEta are strings.
            Const data As String = "{
  ""comments"": [
    {
      ""commentCode"": ""DLC"",
      ""displayText"": ""Disablement Location"",
      ""commentText"": ""be careful with dog in the back yard.""
    }
  ],
  ""statusHistory"": null,
  ""serviceType"": ""CDU"",
  ""coverage"": """",
  ""dispatchRequestNumber"": ""732458834"",
  ""dispatchSource"": ""eDispatch"",
  ""urgency"": ""STANDARD"",
  ""referenceNumber"": null,
  ""poNumber"": ""1111aaaa1111"",
  ""problem"": ""Unlock"",
  ""equipment"": {
    ""type"": ""LightDutyFlatbed"",
    ""equipmentId"": null
  },
  ""receivedTime"": ""20150121T14: 55: 06Z"",
  ""acceptedTime"": ""20150121T14: 55: 26Z"",
  ""currentStatus"": {
    ""code"": ""10"",
    ""description"": ""ASSIGNED"",
    ""eta"": 0,
    ""reason"": null,
    ""reasonCode"": 0,
    ""source"": ""RoadsideconnectPLACEHOLDER_SOURCE_ID"",
    ""extJobId"": null,
    ""latitude"": 0,
    ""longitude"": 0,
    ""statusTime"": ""20150121T09: 55: 26"",
    ""driverId"": 123456,
    ""externalDriverId"": ""232332"",
    ""reportedBy"": ""Dispatcher"",
    ""event"": null
  },
  ""etaStatusCode"": 0,
  ""vehicle"": {
    ""vin"": null,
    ""year"": ""2007"",
    ""state"": null,
    ""make"": ""Hyundai"",
    ""mileage"": 0,
    ""model"": ""SantaFe"",
    ""color"": ""Unknown"",
    ""plate"": null,
    ""VehicleType"": null,
    ""driveTrainType"": null,
    ""fuelType"": null
  },
  ""disablementLocation"": {
    ""contactInfo"": {
      ""callbackNumber"": ""1212112112"",
      ""name"": ""Mr Test"",
      ""phone"": null
    },
    ""dropInstructions"": null,
    ""garageClearanceHeight"": null,
    ""garageLevel"": null,
    ""isDriverWithVehicle"": true,
    ""nightDropOff"": false,
    ""parked"": false,
    ""address1"": ""100 Sample Dr"",
    ""address2"": null,
    ""crossStreet"": ""DrewfallsDr"",
    ""landmark"": null,
    ""locationType"": null,
    ""city"": ""Richmond"",
    ""poi1"": null,
    ""poi2"": null,
    ""state"": ""TX"",
    ""postalCode"": ""77407"",
    ""lat"": 29.68697143715451,
    ""lng"": 95.7644752123639
  },
  ""towDestination"": {
    ""contactInfo"": {
      ""callbackNumber"": null,
      ""name"": ""HUBHYUNDAIWEST"",
      ""phone"": ""7813063258""
    },
    ""nightDropOff"": false,
    ""address1"": ""17007 KATY FREEWAY"",
    ""address2"": null,
    ""crossStreet"": null,
    ""landmark"": """",
    ""locationType"": ""Dealership"",
    ""city"": ""z9"",
    ""poi1"": null,
    ""poi2"": null,
    ""state"": ""ZZ"",
    ""postalCode"": ""77094"",
    ""lat"": 29.7845,
    ""lng"": 95.6785
  },
  ""assignedDriver"": {
    ""driverId"": 123456,
    ""externalDriverId"": ""232332"",
    ""name"": ""tom123"",
    ""status"": null,
    ""equipment"": null,
    ""currentLocation"": null,
    ""gpsTracking"": false,
    ""profilePictureUrl"": null,
    ""smartPhone"": false,
    ""cellPhone"": null,
    ""officePhone"": null,
    ""officeEmail"": null,
    ""disablementLocation"": null,
    ""serviceType"": null,
    ""username"": null,
    ""onDuty"": false,
    ""profileLastUpdatedAt"": ""00010101T00: 00: 00""
  },
  ""eta"": ""20150121T15: 40: 26"",
  ""etaInMinutes"": 45,
  ""revisedEta"": ""20150121T15: 40: 26"",
  ""revisedEtaInMinutes"": 0,
  ""etaRevisionCount"": 1,
  ""responseTimeExtCount"": 0,
  ""dispatcherContactNumber"": null,
  ""dispatcher"": null,
  ""signatures"": [
    {
      ""signatureId"": ""244254"",
      ""signeeName"": ""Smith"",
      ""signeeType"": ""Employee"",
      ""signatureReason"": ""Pre-existing Damages"",
      ""locationType"": ""Tow Location"",
      ""latitude"": 72.3434,
      ""longitude"": -182.43543,
      ""dispatchStatusCode"": ""20"",
      ""capturedDateTime"": ""12/21/2012 11:28 AM"",
      ""signatureUrl"": ""/dispatches/354235235/signatures/234234/picture""
    },
    {
      ""signatureId"": ""24424"",
      ""signeeName"": ""Joe"",
      ""signeeType"": ""Employee"",
      ""signatureReason"": ""Pre-existing Damages"",
      ""locationType"": ""Tow Location"",
      ""latitude"": 72.3434,
      ""longitude"": -182.43543,
      ""dispatchStatusCode"": ""20"",
      ""capturedDateTime"": ""12/21/2012 11:45 AM"",
      ""signatureUrl"": ""/dispatches/354235235/signatures/24424/picture""
    }
  ],
  ""equipmentList"": [
    {
      ""type"": ""LightDutyFlatbed"",
      ""equipmentId"": null
    }
  ]
}"

            ' Returns the constant unchanged. No state is read or written, so repeated calls, or
            ' calls made alongside Job__New, always return the same two payloads.
            Return data
        End Get
    End Property

End Class
End Namespace
