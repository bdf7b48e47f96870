' Plays an embedded sound resource through the Windows PlaySound call by copying its bytes into
' unmanaged memory that must outlive the asynchronous playback. The shared m_hgData handle holds
' one block at a time. Play releases any earlier block before it allocates a new one, and Stop or
' a new Play purges the sound and frees the memory.
Imports System
Imports System.Reflection
Imports System.IO
Imports System.Runtime.InteropServices

Public Class SimpleSound

    Private Const SND_ASYNC As Integer = 1
    Private Const SND_MEMORY As Integer = 4
    Private Const SND_LOOP As Integer = 8
    Private Const SND_PURGE As Integer = 64

    ' DllImport required to play sounds from memory because .NET
    ' doesn't expose the required Windows API functionalites.
    <DllImport("winmm.dll", setLastError:=True, charSet:=CharSet.Auto)> _
    Private Shared Function PlaySound(ByVal pszSound As IntPtr, ByVal hModule As IntPtr, ByVal dwFlags As Int32) As Boolean
    End Function

    Public Shared Sub Play(ByVal Name As String, ByVal [Loop] As Boolean)
        If Not m_hgData.Equals(IntPtr.Zero) Then
            StopPlaying()
        End If

        Dim dwFlags As Integer

        ' Name must be the full manifest resource name; GetManifestResourceStream returns Nothing
        ' when no resource matches, and reading s.Length then fails.
        Dim s As Stream = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(Name)
        Dim iSize As Integer = CInt(s.Length)
        Dim buf As Byte() = New Byte(iSize - 1) {}

        s.Read(buf, 0, iSize)
        s.Close()

        m_hgData = Marshal.AllocHGlobal(iSize)
        Marshal.Copy(buf, 0, m_hgData, iSize)

        ' SND_ASYNC returns at once while playback keeps reading the block, so the memory stays
        ' allocated until StopPlaying frees it.
        dwFlags = SND_ASYNC Or SND_MEMORY
        If [Loop] Then dwFlags = dwFlags Or SND_LOOP

        PlaySound(m_hgData, IntPtr.Zero, dwFlags)
    End Sub

    Public Shared Sub [Stop]()
        If Not m_hgData.Equals(IntPtr.Zero) Then
            StopPlaying()
        End If
    End Sub

    Private Shared Sub StopPlaying()
        ' Purging comes before freeing because the sound still reads from the block.
        PlaySound(IntPtr.Zero, IntPtr.Zero, SND_PURGE)
        Marshal.FreeHGlobal(m_hgData)
        ' Zero marks that no block is held, which Play and Stop test.
        m_hgData = IntPtr.Zero
    End Sub

    Private Shared m_hgData As IntPtr
End Class
