Imports System.Xml

Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment.
    ''' </summary>
    <STAThread()> Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    ''' <summary>
    ''' Reads the root element's content in chunks of BufferSize chars, listing each chunk and
    ''' appending it to TextOutput.
    ''' </summary>
    Private Sub ButtonStartReading_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStartReading.Click


        Dim charsRead As Integer = 0
        Dim curLen As Integer = 0

        'To assist with buffer management, always ensure
        'that the array of Chars has enough space in it
        'for a null terminator. We use a prefix of ch in the
        'variable name to represent char.
        Dim chBuffer As Char()

        curLen = System.Convert.ToInt32(Me.BufferSize.Value)

        Dim readerOrders As XmlTextReader = New XmlTextReader("data.xml")

        Try
            ' Nothing means external resources such as a DTD are not fetched.
            readerOrders.XmlResolver = Nothing
            readerOrders.WhitespaceHandling = WhitespaceHandling.None


            'Skip the XML declaration node and move to the root node.
            readerOrders.Read()
            ' ReadChars returns the current element's content, child markup included, so the reader
            ' must sit on the root element.
            readerOrders.MoveToContent()

            'Make the char array one larger than the buffer size,
            'leaving room for a null terminator.
            chBuffer = New Char(curLen) {}

            'Clear the listbox and tetxbox that is used
            'to display the incremental read.
            Me.OutputWindow.Items.Clear()
            Me.TextOutput.Text = ""

            'Read first buffer and add it as a string
            'to the output window.
            charsRead = readerOrders.ReadChars(chBuffer, 0, curLen)
            ' Only the first charsRead chars are valid, since the last chunk is usually shorter than
            ' curLen.
            Dim chunk As String = New String(chBuffer, 0, charsRead)
            Me.OutputWindow.Items.Add(chunk)
            Me.TextOutput.Text += chunk

            'Now loop through subsequent chunks of data 
            ' and add the buffered data to the output window.
            While charsRead > 0

                'Clear last loop's data (if any).
                Array.Clear(chBuffer, 0, curLen)

                'Read the next chunk of data.
                charsRead = readerOrders.ReadChars(chBuffer, 0, curLen)

                Dim nextChunk As String = New String(chBuffer, 0, charsRead)

                'Add it to the output windows.
                Me.OutputWindow.Items.Add(nextChunk)
                Me.TextOutput.Text += nextChunk

            End While

        Finally
            'Tidy up - close the imput file.
            readerOrders.Close()
        End Try


    End Sub

End Class
