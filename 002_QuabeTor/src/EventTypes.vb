' The kinds of event: the IDs of tblEventType's rows, stored in tblEventInfo.EventType.
Public Enum EventTypes
    Takeoff = 0
    Inflight = 1
    Approach00 = 2
    Landing = 3
End Enum
