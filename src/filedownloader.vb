Imports System
Imports System.Net
Imports System.IO
Imports hardyZip

''' <summary>
''' downloadNow writes the file at sURL to Filepath, reports through the bar and panel set via
''' dlprogress and dlstatus, then unzips into the startup folder and calls loadlist on parentform.
''' </summary>
Public Class FileDownloader
    Public sURL As String


    Public username As String
    Public Filename As String
    Public Filepath As String
    Private progress As ProgressBar
    Private status As StatusBar
    Private parentfrm As frmMain


    Public Property dlprogress() As ProgressBar
        Get
            Return progress
        End Get
        Set(ByVal Value As ProgressBar)
            progress = Value
        End Set
    End Property

    Public Property parentform() As frmMain
        Get
            Return parentfrm
        End Get
        Set(ByVal Value As frmMain)
            parentfrm = Value
        End Set
    End Property

    Public Property dlstatus() As StatusBar
        Get
            Return status
        End Get
        Set(ByVal Value As StatusBar)
            status = Value
        End Set
    End Property


    Public Sub downloadNow()

        ' Create a new FileStream for writing the data to disk
        Dim fs As New FileStream(Filepath, FileMode.Create)

        Dim bReadData As Byte()
        ' Each Read may fill less than the 1024-byte buffer; only iData bytes are written, and a
        ' Read of 0 ends the loop.
        bReadData = New Byte(1023) {}

        Dim iByteSize As Integer = 0
        Dim theResponse As System.Net.HttpWebResponse
        Dim iData As Integer
        Dim contentlength As Integer
        Dim KbPerSecond As Double
        Dim T1 As Date
        Dim LastSpeedUpdateBytes As Integer

        Try
            progress.Value = 0
            progress.Maximum = 100
            Dim NetRequest As System.Net.HttpWebRequest
            NetRequest = CType(WebRequest.Create(sURL), HttpWebRequest)
            theResponse = CType(NetRequest.GetResponse, HttpWebResponse)
            Dim FileStm As Stream = theResponse.GetResponseStream()


            contentlength = CInt(theResponse.ContentLength)

            Do
                iData = FileStm.Read(bReadData, 0, 1024)
                fs.Write(bReadData, 0, iData)

                ' Calculate download speed and how much time is remaining
                iByteSize += iData
                ' Speed is refreshed when the clock's second changes: bytes since the last refresh
                ' divided by 1024, rounded to one decimal.
                If Date.Now.Second <> T1.Second Then
                    KbPerSecond = CDbl(FormatNumber((iByteSize - LastSpeedUpdateBytes) / 1024, 1))
                    LastSpeedUpdateBytes = iByteSize
                    T1 = Date.Now
                End If

                ' For example, 512000 of 1024000 bytes gives 50.0.
                Dim ipercentage = FormatNumber(iByteSize / contentlength * 100, 1)
                ' A server that sends no length gives -1, and then there is no percentage to show.
                If contentlength > 0 Then progress.Value = ipercentage
                ' Remaining bytes divided by bytes per second, then by 60; 3932160 bytes left at
                ' 32 kb/s is 120 seconds, shown as 2 minutes.
                status.Panels(0).Text = KbPerSecond & " kb/s " & FormatNumber((contentlength - iByteSize) / (KbPerSecond * 1024) / 60, 0) & " Minutes remaining"

            Loop While iData > 0
            FileStm.Close()

            fs.Close()
            status.Panels(0).Text = "Unzipping List"


            Dim unzip As New HardyZip.HardyZip()
            unzip.setLicense = 1979
            unzip.unzip(Filepath, System.Windows.Forms.Application.StartupPath, True, "ZIP_PASSWORD")
            status.Panels(0).Text = "Loading List"

            ' loadlist runs only after the archive has been extracted.
            parentfrm.loadlist()

        Catch ex As Exception
            ' Closing the file here releases Filepath after a failed download, and the error text
            ' replaces the status panel.
            fs.Close()
            status.Panels(0).Text = ex.Message
        End Try
    End Sub

End Class
