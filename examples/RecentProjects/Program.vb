Imports TelvaLin.Toolbox

''' <summary>
''' Adds the paths given on the command line to the product's recent-projects list, saves it and
''' prints the list as a new Recent reads it back from AppDir.
''' </summary>
Module Program

    Sub Main(_Args As String())
        Dim mRecent As New Paint.Recent
        For Each mPath As String In _Args
            mRecent.AddRecentItem(mPath)
        Next
        mRecent.SaveRecent()

        Console.WriteLine(AppDir & mRecent.RecentPath)
        For Each mItem As Paint.RecentItem In New Paint.Recent().RecentItems
            Console.WriteLine(mItem.Date & "  " & mItem.Path)
        Next
    End Sub

End Module
