''' <summary>
''' Data shared by the maps: the polled state of every bus address (Map), of the clock modules
''' (DFCK) and of the energy meters (DFCC), and the flags the Editor and the scans set.
''' </summary>
Public Module modPublic
  ''' <summary>
  ''' One direction (input or output) of a bus address. ID is the module type (0 = none, so the
  ''' poll loop skips it), Status the last polled value and Fail the count of unanswered polls.
  ''' </summary>
  Public Structure MapPoint
    Public ID As Byte
    Public Flags As Byte
    Public InSpace As Byte
    Public OutSpace As Byte
    Public VFail As Byte
    Public Status As UShort
    Public Fail As Byte
  End Structure
  Public Structure MapAddress
    Public Inp As MapPoint
    Public Out As MapPoint
  End Structure
  Public Structure DFCKData
    Public ID As Byte
    Public MinuteOfTheWeek As Integer
    Public DayOfTheCentury As Integer
  End Structure
  Public Structure DFCCData
    Public ID As Byte
    Public Loads As Integer
    Public PPower As Integer
    Public QPower As Integer
    Public APower As Integer
    Public CosFI As Integer
    Public MeanPPower As Integer
    Public MeanQPower As Integer
  End Structure

  ''' <summary>
  ''' Addresses 1 to 255; multi-address modules reach a few slots beyond the last address.
  ''' </summary>
  Public Map(271) As MapAddress
  Public DFCK(8) As DFCKData
  Public DFCC(9) As DFCCData

  ''' <summary>
  ''' Type codes that the compiler writes to the slots claimed by a module.
  ''' </summary>
  Public Enum MAPOUTTYPE As Byte
    MUX_2 = &H1A 'DF8RIT output pair used as one multiplexed output
  End Enum
  Public Enum Signals As Byte
    NA = 0 'point not assigned
    ThisDefault = &H7A 'extra point claimed by a DFIGLASS/CT
  End Enum

  Public Const GridAddressFormat As String = ""

  Public StopPolling As Boolean
  Public UserAbort As Boolean
  Public MaxRetry As Integer

  Public Testing As Boolean
  Public Leaving As Boolean
  Public EndOfLineTesting As Boolean
  Public Prototype As Boolean
End Module
