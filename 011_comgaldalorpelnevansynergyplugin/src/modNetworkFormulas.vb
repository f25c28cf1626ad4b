Option Strict On
Option Explicit On

Imports com.galdalor.pelnevan.synergy.pluginAPI

''' <summary>
''' Converts network parameters into whole-number megabyte-per-second throughput estimates: one is
''' limited by TCP window size and latency, the other by latency and packet loss. Each function
''' computes a Double, turns a NaN or infinite result into 0, and otherwise rounds with CInt.
''' Callers therefore never receive a non-finite value, but they do lose any fractional part. The
''' functions share no state and can be called in any order.
''' </summary>
Module modNetworkFormulas
    Public Function LatencyMBps(ByVal curTCPWindowSizeBytes As Double, ByVal curNetworkLatency As Double) As Integer
        'Format 001/ get the Latency/MB/Sec.


        'transferSizeETA () = curDataSetSize / curDataTransferFileSize
        'dataRateBytesPerSecETA (. . ) = curDataTransferFileSize * transferSizeETA(. . ) / (curTimeNoLostData / 1000)
        'dataRateBitsPerSecETA(. . ) = curTCPWindowSizeBytes * 8 / (curNetworkLatency / 1000)
        'dataRateBytesPerSecETA(. . ) = dataRateBitsPerSecETA(. . ) / 8
        'dataRateKBytesPerSecETA(. . ) = dataRateBytesPerSecETA(. . ) / 1000
        'dataRateMBytesPerSecETA(. . ) = dataRateKBytesPerSecETA(. . ) / 1000

        'Potential error range = 0 to Infinity

        Dim dblLatencyMBps As Double
        ' Converts window bits per round-trip second back to bytes and then to millions. For
        ' example, 2,000,000 bytes at 100 ms gives 16,000,000 / 0.1 / 8 / 1,000 / 1,000 = 20. A
        ' latency of 0 divides by zero and gives Infinity, which the check below turns into 0.
        dblLatencyMBps = curTCPWindowSizeBytes * 8 / (curNetworkLatency / 1000) / 8 / 1000 / 1000
        If (Not (System.Double.IsNaN(dblLatencyMBps))) And Not (System.Double.IsInfinity(dblLatencyMBps)) Then
            Return CInt(dblLatencyMBps)
        Else
            Return 0
        End If

    End Function

    Public Function LatencyPacketLossMBps(ByVal curNetworkLatency As Double, ByVal curPacketLoss As Double) As Integer
        'Format 002 - Get the Latency/Packetloss MB/Sec.

        '    curTimeNoLostData () = curDataSetSize / curDataTransferFileSize
        'curTimelostData () = 1000 / (curNetworkLatency * Square_Root(4 * curPacketLoss / 300) + 0.5 * (3 * Square_Root(6 * curPacketLoss / 800)) * curPacketLoss / 100 * (1 + 32 * curPacketLoss / 100 * curPacketLoss / 100))
        'curDataRateKBytesPerSecLostData () = 1500 * 1 / 1024 / curTimelostData ()
        'curDataRateMBytesPerSecLostData () = curDataRateKBytesPerSecLostData () / 1000
        'curTotalTimeSec () = curTimeNoLostData () + curTimelostData ()

        Dim dblLatencyPacketLossMBps As Double
        ' With 0% loss both square roots are 0, so the whole denominator is 0 and the Infinity
        ' result returns 0. A negative loss makes Sqrt return NaN, which also returns 0. At 100 ms
        ' and 1% loss the denominator is about 11.548 and the result about 0.127, which CInt
        ' rounds to 0.
        dblLatencyPacketLossMBps = 1000 / (curNetworkLatency * System.Math.Sqrt(4 * curPacketLoss / 300) + 0.5 * (3 * System.Math.Sqrt(6 * curPacketLoss / 800)) * curPacketLoss / 100 * (1 + 32 * curPacketLoss / 100 * curPacketLoss / 100)) * 1500 / 1024 / 1000
        If (Not (System.Double.IsNaN(dblLatencyPacketLossMBps))) And Not (System.Double.IsInfinity(dblLatencyPacketLossMBps)) Then
            Return CInt(dblLatencyPacketLossMBps)
        Else
            Return 0
        End If

    End Function

    'Unused Functions ------------------------------------------------------

    Public Function TimeToTransfer() As Integer
        'This = DataSetSize / TransferRate, which then considers Latency and PacketLoss
        Return 1
    End Function

    Public Function BytesPerDay() As Integer
        'Established Date: 080824
        'This = (DataSetSize / LModified) * ChangeRateperDay
        Return 1
    End Function

    Public Function Throughput() As Integer
        'This = Per VMware standard term.
        Return 1
    End Function
End Module
