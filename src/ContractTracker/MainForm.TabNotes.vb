Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'All Tab control: tbcRetirementUsers

    'IRA Holder 2 tabs and variables
    'IRA Holder 3 tabs and variables
    'IRA Holder 4 tabs and variables
    'IRA Holder register and Tab control

    'Will tab and variable

    'Checking tab and variable

    'Money Market tab and variable

    'Withholding tab and variable

    'Margin tab and variable

    'Options tab and variable

    'Investment Experience tab or panel and variables

    'Third Party tab and variable
    'BrokerDiscretion tab and variable

    'Transactions tabs and variables


    'Mail tab and variables

    'All Family tab or panel and variables
    'Primary Family tab and variables
    'Holder 2 Family tab and variable panel 
    'Holder 3 Family tab and variable panel 
    'Holder 4 Family tab and variable panel 

    'Mail tabs and variables

End Class
