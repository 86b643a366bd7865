''' <summary>
''' Holds a view's InfoPanelSelector and its info panels as direct children; ViewBase finds the
''' selector there and brings the chosen panel to the front.
''' </summary>
Public Class InfoPanelContainer

End Class
