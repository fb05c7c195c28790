''' <summary>
''' A plain TableLayoutPanel under its own name. Tab's paint code casts its parent to it to find the
''' last tab; the tabs actually sit in TabStrip's FlowLayoutPanelEx, so that cast fails inside a Try.
''' </summary>
Public Class NoDragTableLayoutPanel
    Inherits TableLayoutPanel

End Class
