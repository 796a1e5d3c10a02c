' Records the layout of every control under one container at a reference size, then rescales those
' controls by a single uniform factor whenever the container's client size changes. RecordProps
' walks the control tree depth-first, through RecordChildren and, for PowerPacks shapes,
' RecordChildrenShapes, and stores one ControlInfo snapshot per item in a collection, filling only
' the fields that matter for that item's type. StretchProps turns the ratio between the current
' and reference client size into one factor, centres the scaled layout with an offset, and writes
' back each nonzero recorded value times that factor. Type-specific members are reached by late
' binding. RecordProps must run first: until it does, the reference size is empty and StretchProps
' returns at once.
Option Strict Off
Option Explicit On
Imports GALRARIX.CommonInterfaces

Namespace GALRARIX.Common
	Friend Class [Stretch]
		''' <summary>
		''' Root of the recorded tree; its ClientSize is compared with m_oInitialSize, and only
		''' items sitting directly on it, or in a ShapeContainer directly on it, receive the
		''' centering offset.
		''' </summary>
		Private m_oContainer As System.Windows.Forms.Control 'The outer container - only works with single container!
		Private m_FillSpace As Boolean
		''' <summary>
		''' Reference client size that supplies the divisors of the scale ratios; while it is empty,
		''' StretchProps does nothing.
		''' </summary>
		Private m_oInitialSize As Size
		
		'List of controls to record in m_oSavedProps
		Private m_oSavedProps As Collection
		'List of controls in WINDOW to ignore
		Private m_oSkipControls As Collection
		
		
		'***********************************************************************************
		'Properties for each control.
		'Name, pointer to the object, objects relative location, size.  Can extend as needed.
		'***********************************************************************************
		Private Structure ControlInfo 'Store this info for each control
			''' <summary>
			''' Held as Object because a PowerPacks Shape is not a Control; StretchProps uses late
			''' binding on it. Throughout this structure, zero means "not recorded", so a value that
			''' was really zero at record time is left as the control currently has it.
			''' </summary>
			Dim TheControl As Object
			Dim Location As Point
			''' <summary>
			''' Setting Bounds splits the rectangle into the separate Location and Size fields,
			''' which StretchProps scales independently.
			''' </summary>
			Property Bounds As Rectangle
				Get
					Return New Rectangle(Location, Size)
				End Get
				Set(value As Rectangle)
					Location = value.Location
					Size = value.Size
				End Set
			End Property
			''' <summary>
			''' A zero Width or Height leaves that dimension unscaled; when both are zero, size is
			''' not touched at all.
			''' </summary>
			Dim Size As Size
			''' <summary>
			''' Integer size property of the LED controls, distinct from FontFontSize, which holds
			''' the Size of the control's Font object.
			''' </summary>
			Dim FontSize As Integer 'Add fonts out here
			Dim FontFontSize As Single
			Dim FontDigitFontSize As Single
			Dim LabelFontSize As Single
			Dim TimeFontSize As Single
			Dim BorderWidth As Integer
			Dim CornerRadius As Integer
			Dim X1 As Integer
			Dim X2 As Integer
			Dim Y1 As Integer
			Dim Y2 As Integer
			Dim Spacing As Integer
			Dim PaddingSeparator As Integer
			Dim PaddingHoriz As Integer
			Dim PaddingVertical As Integer
			Dim BoxWidthHours As Integer
			Dim BoxWidthMinutes As Integer
			Dim BoxWidthSeconds As Integer
			Dim LabelWidth As Long
			''' <summary>
			''' Stays Nothing unless a ListView was recorded; StretchProps uses Nothing to skip
			''' column handling.
			''' </summary>
			Dim ColumnWidths() As Integer
			Dim AlternatingRowFontSize As Single
			Dim ColumnHeaderFontSize As Single
			Dim DefaultFontSize As Single
			Dim RowHeaderFontSize As Single
			Dim RowDefaultFontSize As Single
			Dim SpeedDistance As Long
			Dim Margin As Padding
			Dim Padding As Padding
			'DiamondField
			Dim BaseSize As Long
			Dim BaseSpacing As Long
			'ShapeList
			Dim ShapeSize As Size
			Dim ShapeSpacing As Long
			'Shared Tri and Diamond
			Dim ThicknessProportion As Single
		End Structure
		
		
		'********************************************************************************
		'Define these properties to each control
		'********************************************************************************
		Public Sub New(ByRef MainContainer As System.Windows.Forms.Control, Optional ByRef SkipControls As Collection = Nothing)
			' Skipping is by name, because the result is queried with Contains on the Name
			' property, so any control that shares a skipped name is also left out.
			m_oContainer = MainContainer
			m_oSkipControls = CommonFunctions.ControlCollectionToNameCollection(SkipControls)
		End Sub
		
		
		''' <summary>
		''' Uses the container's current client size as the reference, so an immediate StretchProps
		''' call gives a factor of 1.
		''' </summary>
		Public Sub RecordProps()
			RecordProps(m_oContainer.ClientSize)
		End Sub
		
		''' <summary>
		''' Each call replaces the whole snapshot. With OverrideSize, controls laid out at 800x600
		''' but recorded against 1600x1200 are halved by a later stretch at 800x600.
		''' </summary>
		Public Sub RecordProps(ByVal OverrideSize As Size)
			'Override size allows us to begin with an initial resolution other than IDEAL
			m_oSavedProps = New Collection
			m_oInitialSize = OverrideSize
			
			RecordChildren(m_oContainer)
		End Sub
		
		''' <summary>
		''' Depth-first, parent before children, so the stretch pass resizes each parent before the
		''' controls inside it.
		''' </summary>
		Private Sub RecordChildren(ByRef MyParent As System.Windows.Forms.Control)
			Dim c As System.Windows.Forms.Control
			
			For	Each c In MyParent.Controls
				' A skipped control is neither stored nor descended into, because the recursion
				' below sits in the Else branch.
				If Not m_oSkipControls Is Nothing AndAlso m_oSkipControls.Contains(c.Name) Then
					'DO NOTHING
				Else
					Dim o As Object = c
					Dim i As ControlInfo = New ControlInfo
					With i
						.TheControl = o
						
						' Controls implementing either interface always have their location
						' stored. Custom ones record their own extra state, and standard ones
						' choose which sizes, margins, paddings and font size to store through
						' flags.
						If TypeOf c Is IStretchControlStandard OrElse _
								TypeOf c Is IStretchControlCustom Then
							.Location = c.Location
							
							If TypeOf c Is IStretchControlCustom Then
								DirectCast(c, IStretchControlCustom).RecordProps()
							End If
							If TypeOf c Is IStretchControlStandard Then
								Dim p As StretchControlProperties = _
									DirectCast(c, IStretchControlStandard).AutomaticProperties
								' Bitwise And against a flag; under Option Strict Off, a nonzero
								' result counts as True.
								If p And StretchControlProperties.Width Then .Size.Width = c.Width
								If p And StretchControlProperties.Height Then .Size.Height = c.Height
								If p And StretchControlProperties.MarginLeft Then .Margin.Left = c.Margin.Left
								If p And StretchControlProperties.MarginTop Then .Margin.Top = c.Margin.Top
								If p And StretchControlProperties.MarginRight Then .Margin.Right = c.Margin.Right
								If p And StretchControlProperties.MarginBottom Then .Margin.Bottom = c.Margin.Bottom
								If p And StretchControlProperties.PaddingLeft Then .Padding.Left = c.Padding.Left
								If p And StretchControlProperties.PaddingTop Then .Padding.Top = c.Padding.Top
								If p And StretchControlProperties.PaddingRight Then .Padding.Right = c.Padding.Right
								If p And StretchControlProperties.PaddingBottom Then .Padding.Bottom = c.Padding.Bottom
								If p And StretchControlProperties.FontSize Then .FontFontSize = c.Font.Size
							End If
						Else
							
							' TypeName returns the bare runtime class name, so any class with a
							' listed simple name matches. Unlisted types reach Case Else and are
							' neither stored nor descended into.
							Select Case TypeName(o)
								Case "LEDNumber"
									' LED controls keep their size out of the snapshot; they are
									' scaled through their font size, digit font, spacing and
									' paddings instead.
									Dim a As GALRARIX.LED.LEDNumber = DirectCast(c, GALRARIX.LED.LEDNumber)
									.Location = a.Location
									.Margin = c.Margin
									.FontSize = a.FontSize
									.FontDigitFontSize = a.FontDigitFont.Size
									.Spacing = a.Spacing
									.PaddingHoriz = a.PaddingHoriz
									.PaddingVertical = a.PaddingVertical
								Case "LEDTime"
									Dim a As GALRARIX.LED.LEDTime = DirectCast(c, GALRARIX.LED.LEDTime)
									.Location = a.Location
									.Margin = c.Margin
									.FontSize = a.FontSize
									.FontDigitFontSize = a.FontDigitFont.Size
									.Spacing = a.Spacing
									.PaddingHoriz = a.PaddingHoriz
									.PaddingVertical = a.PaddingVertical
									.PaddingSeparator = a.PaddingSeparator
								' Bounds stores both location and size in one step.
								Case "PictureBox"
									.Bounds = c.Bounds
									.Margin = c.Margin
									.Padding = c.Padding
								Case "PanelStack"
									.Bounds = c.Bounds
									.Margin = c.Margin
									.Padding = c.Padding
								Case "PanelStackPanel", "PowerPointShow", "MediaPlayer", "PlayVideo2"
									.Bounds = c.Bounds
									.Margin = c.Margin
									.Padding = c.Padding
								Case "Panel"
									.Bounds = c.Bounds
									.Margin = c.Margin
									.Padding = c.Padding
								Case "GroupBox"
									.Bounds = c.Bounds
									.Margin = c.Margin
									.Padding = c.Padding
									.FontFontSize = c.Font.Size
								Case "TableLayoutPanel"
									.Bounds = c.Bounds
									.Margin = c.Margin
									.Padding = c.Padding
								Case "Button"
									.Bounds = c.Bounds
									.Margin = c.Margin
									.Padding = c.Padding
									.FontFontSize = c.Font.Size
								' Text-bearing controls also store their font size so the text
								' grows and shrinks with the layout.
								Case "TextBox", "Label", "LinkLabel", "ComboBox", "CheckBox", "NumericUpDown", "RadioButton", "CharacterLabel"
									.Bounds = c.Bounds
									.Margin = c.Margin
									.Padding = c.Padding
									.FontFontSize = c.Font.Size
								Case "TriangleShape"
									Dim a As TriangleShape = DirectCast(c, TriangleShape)
									.Bounds = a.Bounds
									.Margin = a.Margin
									.Padding = a.Padding
									.BorderWidth = a.BorderWidth
								Case "DiamondShape"
									.Bounds = c.Bounds
									.Margin = c.Margin
								' Only the location is stored; the control is scaled through
								' BaseSize and BaseSpacing rather than through a size.
								Case "DiamondField"
									Dim a As DiamondField = DirectCast(c, DiamondField)
									.Location = c.Location
									.Margin = c.Margin
									.Padding = c.Padding
									.BaseSize = a.BaseSize
									.BaseSpacing = a.BaseSpacing
								Case "ShapeList"
									Dim a As ShapeList = DirectCast(c, ShapeList)
									.Bounds = c.Bounds
									.Margin = c.Margin
									.Padding = c.Padding
									.ShapeSize = a.ShapeSize
								' No size is stored; the box widths, label width and both font
								' sizes are scaled instead.
								Case "TimeSelect"
									Dim a As GALRARIX.Options.TimeSelect = DirectCast(o, GALRARIX.Options.TimeSelect)
									.BoxWidthHours = a.BoxWidthHours
									.BoxWidthMinutes = a.BoxWidthMinutes
									.BoxWidthSeconds = a.BoxWidthSeconds
									.LabelWidth = a.LabelWidth
									.LabelFontSize = a.LabelFont.Size
									.TimeFontSize = a.TimeFont.Size
									.Location = a.Location
									.Margin = c.Margin
								' The container itself is not stored. Its shapes are recorded
								' instead, and Continue For skips both the Add and the recursion
								' below.
								Case "ShapeContainer"
									RecordChildrenShapes(c)
									Continue For
								Case "ListView"
									.Bounds = c.Bounds
									.Margin = c.Margin
									.Padding = c.Padding
									.FontFontSize = c.Font.Size
									Dim a As System.Windows.Forms.ListView = DirectCast(o, System.Windows.Forms.ListView)
									' With zero columns this makes an empty array rather than
									' Nothing, so the later width loop simply runs zero times.
									ReDim .ColumnWidths(a.Columns.Count - 1)
									Dim i2 As Integer
									For i2 = 0 To a.Columns.Count - 1
										.ColumnWidths(i2) = a.Columns.Item(i2).Width
									Next
								Case "DataGridView"
									.Bounds = c.Bounds
									.Margin = c.Margin
									.Padding = c.Padding
									'store font info for alternating row, column headers, defaults,
									' row headers, rows default
									Dim g As System.Windows.Forms.DataGridView = DirectCast(o, System.Windows.Forms.DataGridView)
									' A style Font can be Nothing when it is inherited; the size
									' then stays 0 and StretchProps leaves that style alone.
									If Not g.AlternatingRowsDefaultCellStyle.Font Is Nothing Then
										.AlternatingRowFontSize = g.AlternatingRowsDefaultCellStyle.Font.Size
									End If
									If Not g.ColumnHeadersDefaultCellStyle.Font Is Nothing Then
										.ColumnHeaderFontSize = g.ColumnHeadersDefaultCellStyle.Font.Size
									End If
									If Not g.DefaultCellStyle.Font Is Nothing Then
										.DefaultFontSize = g.DefaultCellStyle.Font.Size
									End If
									If Not g.RowHeadersDefaultCellStyle.Font Is Nothing Then
										.RowHeaderFontSize = g.RowHeadersDefaultCellStyle.Font.Size
									End If
									If Not g.RowsDefaultCellStyle.Font Is Nothing Then
										.RowDefaultFontSize = g.RowsDefaultCellStyle.Font.Size
									End If
								Case "TextScroll"
									.Bounds = c.Bounds
									.Margin = c.Margin
									.Padding = c.Padding
									.FontFontSize = c.Font.Size
									' Read by late binding, since the variable is typed Object.
									.SpeedDistance = o.SpeedDistance
								Case "Highlight"
									Dim h As Highlight = DirectCast(o, Highlight)
									' Only the location and thickness are kept; the size is left
									' to the control.
									.Location = c.Location
									.ThicknessProportion = h.ThicknessProportion
								Case "ucBall"
									.Bounds = c.Bounds
									.Margin = c.Margin
									.Padding = c.Padding
								Case Else
									Continue For
							End Select
						End If
					End With
					
					' The structure is boxed into the collection as it stands now, so later edits
					' to i would not reach the stored entry.
					m_oSavedProps.Add(i)
					' Descends into any child controls unless the control implements
					' ISkipChildControls.
					If Not TypeOf c Is GALRARIX.CommonInterfaces.ISkipChildControls AndAlso _
				(c.HasChildren Or TypeOf c Is Microsoft.VisualBasic.PowerPacks.ShapeContainer) Then _
				RecordChildren(c)
				End If
			Next
		End Sub
		
		''' <summary>
		''' Records each shape of a ShapeContainer. A border width is stored for every shape, and
		''' each further field depends on the shape's type.
		''' </summary>
		Private Sub RecordChildrenShapes(ByRef ParentShape As Microsoft.VisualBasic.PowerPacks.ShapeContainer)
			Dim s As Microsoft.VisualBasic.PowerPacks.Shape
			For	Each s In ParentShape.Shapes
				If Not m_oSkipControls Is Nothing AndAlso m_oSkipControls.Contains(s.Name) Then
					'DO NOTHING
				Else
					Dim i As ControlInfo = New ControlInfo
					With i
						.TheControl = s
						.BorderWidth = s.BorderWidth
						
						' Rectangle and oval shapes have bounds; a LineShape is described by its
						' endpoints further down.
						If TypeOf s Is Microsoft.VisualBasic.PowerPacks.SimpleShape Then
							Dim a As Microsoft.VisualBasic.PowerPacks.SimpleShape = DirectCast(s, Microsoft.VisualBasic.PowerPacks.SimpleShape)
							.Bounds = a.Bounds
						End If
						If TypeOf s Is Microsoft.VisualBasic.PowerPacks.RectangleShape Then
							Dim a As Microsoft.VisualBasic.PowerPacks.RectangleShape = DirectCast(s, Microsoft.VisualBasic.PowerPacks.RectangleShape)
							.CornerRadius = a.CornerRadius
						End If
						' A line keeps Location and Size empty, and StretchProps rebuilds its
						' start and end points from these coordinates instead.
						If TypeOf s Is Microsoft.VisualBasic.PowerPacks.LineShape Then
							'useful for lines
							Dim a As Microsoft.VisualBasic.PowerPacks.LineShape = DirectCast(s, Microsoft.VisualBasic.PowerPacks.LineShape)
							.X1 = a.X1
							.X2 = a.X2
							.Y1 = a.Y1
							.Y2 = a.Y2
						End If
					End With
					
					m_oSavedProps.Add(i)
				End If
			Next
		End Sub
		
		
		
		''' <summary>
		''' This SkipControls list is separate from the constructor's. It only suppresses applying
		''' values on this call, while items skipped at construction were never recorded. Every
		''' value is computed from the snapshot, not from current values, so repeated calls at the
		''' same size give the same layout and never compound.
		''' </summary>
		Public Sub StretchProps(Optional ByRef [SkipControls] As Collection = Nothing)
			Dim ContainerLoc As Point = New Point(0, 0)
			Dim NewSize As Size = m_oContainer.ClientSize
			' Exits when either size is empty, meaning both dimensions are zero, such as a
			' zero-sized container or a missing recording.
			If NewSize.IsEmpty Then Exit Sub
			If m_oInitialSize.IsEmpty Then Exit Sub
			
			Dim LocInitial As Point = New Point(0, 0)
			Dim SizeInitial As Size = New Size(0, 0)
			
			Dim xProp As Double = NewSize.Width / m_oInitialSize.Width
			Dim yProp As Double = NewSize.Height / m_oInitialSize.Height
			
			
			' The smaller ratio keeps the aspect ratio. With a reference of 800x600 and a new size
			' of 1600x900, xProp is 2 and yProp is 1.5, so everything scales by 1.5.
			Dim SizeProportion As Double = System.Math.Min(xProp, yProp)
			xProp = SizeProportion
			yProp = SizeProportion
			
			' Centres the scaled layout. In the same example, X = (1600 - 1200) / 2 = 200 and Y =
			' (900 - 900) / 2 = 0.
			ContainerLoc.X = Int((NewSize.Width - (m_oInitialSize.Width * SizeProportion)) / 2)
			ContainerLoc.Y = Int((NewSize.Height - (m_oInitialSize.Height * SizeProportion)) / 2)
			
			Dim cSkipControls As Collection = CommonFunctions.ControlCollectionToNameCollection(SkipControls)
			
			Dim InitialInfo, CurrentInfo As ControlInfo
			Dim obj As Object
			Dim c As System.Windows.Forms.Control
			Dim IsChild As Boolean
			Dim p As System.Windows.Forms.Control
			' Entries come back in recording order, parents before their children.
			For	Each InitialInfo In m_oSavedProps
				CurrentInfo = InitialInfo
				obj = CurrentInfo.TheControl
				
				' Name, parent and the later properties are resolved by late binding, which lets
				' one loop handle both Controls and Shapes.
				If Not cSkipControls Is Nothing AndAlso cSkipControls.Contains(obj.name) Then
				Else
					If TypeOf obj Is Control Then
						c = DirectCast(obj, System.Windows.Forms.Control)
					Else
						c = Nothing
					End If
					' Only top-level items get the centering offset. Nested items are positioned
					' relative to their parent, and the parent has already been moved.
					IsChild = obj.parent Is m_oContainer
					If Not IsChild Then
						p = obj.parent
						If TypeOf p Is Microsoft.VisualBasic.PowerPacks.ShapeContainer AndAlso p.Parent Is m_oContainer Then
							IsChild = True
						End If
					End If
					
					'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
					'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
					'''''''''''''''' Apply properties individually ''''''''''''''
					'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
					'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
					
					If c IsNot Nothing AndAlso TypeOf c Is IStretchControlCustom Then DirectCast(c, IStretchControlCustom).StretchProps(SizeProportion)
					
					'SIZE
					If Not CurrentInfo.Size.Equals(Size.Empty) Then 'Only process if set
						' Starts from the current size so that an unrecorded dimension keeps its
						' value. CInt rounds and the result is clamped to 1: a 100-pixel width at
						' 1.5 becomes 150, and a 1-pixel width at 0.4 becomes 1, not 0.
						SizeInitial = obj.size
						If CurrentInfo.Size.Width > 0 Then SizeInitial.Width = Math.Max(CInt(CurrentInfo.Size.Width * SizeProportion), 1)
						If CurrentInfo.Size.Height > 0 Then SizeInitial.Height = Math.Max(CInt(CurrentInfo.Size.Height * SizeProportion), 1)
						obj.size = SizeInitial
					End If
					
					'MARGINS
					Dim CurrentMargin As Padding
					' Margins and paddings apply only to Controls, because Shapes have neither.
					If Not c Is Nothing Then
						CurrentMargin = c.Margin
						' Int truncates, unlike CInt above: a margin of 5 at 1.5 becomes 7, not 8.
						If CurrentInfo.Margin.Left > 0 Then CurrentMargin.Left = Int(CurrentInfo.Margin.Left * SizeProportion)
						If CurrentInfo.Margin.Top > 0 Then CurrentMargin.Top = Int(CurrentInfo.Margin.Top * SizeProportion)
						If CurrentInfo.Margin.Right > 0 Then CurrentMargin.Right = Int(CurrentInfo.Margin.Right * SizeProportion)
						If CurrentInfo.Margin.Bottom > 0 Then CurrentMargin.Bottom = Int(CurrentInfo.Margin.Bottom * SizeProportion)
						c.Margin = CurrentMargin
					End If
					
					
					'PADDING
					Dim CurrentPadding As Padding
					If Not c Is Nothing Then
						CurrentPadding = c.Padding
						If CurrentInfo.Padding.Left > 0 Then CurrentPadding.Left = Int(CurrentInfo.Padding.Left * SizeProportion)
						If CurrentInfo.Padding.Top > 0 Then CurrentPadding.Top = Int(CurrentInfo.Padding.Top * SizeProportion)
						If CurrentInfo.Padding.Right > 0 Then CurrentPadding.Right = Int(CurrentInfo.Padding.Right * SizeProportion)
						If CurrentInfo.Padding.Bottom > 0 Then CurrentPadding.Bottom = Int(CurrentInfo.Padding.Bottom * SizeProportion)
						c.Padding = CurrentPadding
					End If
					
					'FONTS - All types
					If CurrentInfo.FontFontSize > 0 Then obj.font = GetAdjustedFont(obj.font, CurrentInfo.FontFontSize, SizeProportion)
					' The remaining scalars are written by late binding to whatever object
					' recorded a nonzero value, so the target must expose a property of that name.
					If CurrentInfo.BorderWidth > 0 Then obj.borderwidth = Int(CurrentInfo.BorderWidth * SizeProportion)
					If CurrentInfo.CornerRadius > 0 Then obj.cornerradius = Int(CurrentInfo.CornerRadius * SizeProportion)
					' Clamped to at least 1, so a very small factor cannot set the LED font size
					' to zero.
					If CurrentInfo.FontSize > 0 Then obj.fontsize = Math.Max(CInt(CurrentInfo.FontSize * SizeProportion), 1)
					' Scales from the recorded digit font size, not the current one, so repeated
					' stretches do not drift.
					If CurrentInfo.FontDigitFontSize > 0 Then obj.FontDigitFont = GetAdjustedFont(obj.FontDigitFont, CurrentInfo.FontDigitFontSize, SizeProportion)
					If CurrentInfo.Spacing > 0 Then obj.Spacing = Int(CurrentInfo.Spacing * SizeProportion)
					If CurrentInfo.PaddingSeparator > 0 Then obj.PaddingSeparator = Int(CurrentInfo.PaddingSeparator * SizeProportion)
					If CurrentInfo.PaddingHoriz > 0 Then obj.PaddingHoriz = Int(CurrentInfo.PaddingHoriz * SizeProportion)
					If CurrentInfo.PaddingVertical > 0 Then obj.PaddingVertical = Int(CurrentInfo.PaddingVertical * SizeProportion)
					If CurrentInfo.BoxWidthHours > 0 Then obj.BoxWidthHours = Int(CurrentInfo.BoxWidthHours * SizeProportion)
					If CurrentInfo.BoxWidthMinutes > 0 Then obj.BoxWidthMinutes = Int(CurrentInfo.BoxWidthMinutes * SizeProportion)
					If CurrentInfo.BoxWidthSeconds > 0 Then obj.BoxWidthSeconds = Int(CurrentInfo.BoxWidthSeconds * SizeProportion)
					If CurrentInfo.LabelWidth > 0 Then obj.LabelWidth = Int(CurrentInfo.LabelWidth * SizeProportion)
					If CurrentInfo.LabelFontSize > 0 Then obj.LabelFont = GetAdjustedFont(obj.LabelFont, CurrentInfo.LabelFontSize, SizeProportion)
					If CurrentInfo.TimeFontSize > 0 Then obj.TimeFont = GetAdjustedFont(obj.TimeFont, CurrentInfo.TimeFontSize, SizeProportion)
					Dim i As Integer
					If Not CurrentInfo.ColumnWidths Is Nothing Then
						' Widths are applied by position, in the column order seen when recording.
						' Columns added since then keep their own width.
						For i = 0 To Math.Min(obj.Columns.Count, CurrentInfo.ColumnWidths.Length) - 1
							' Applies widths by position, in the column order seen when recording.
							obj.Columns.Item(i).Width = Int(CurrentInfo.ColumnWidths(i) * SizeProportion)
						Next
					End If
					'DataGridView
					If TypeOf obj Is System.Windows.Forms.DataGridView Then
						' Each grid style font is rebuilt only if a size was stored for it.
						With DirectCast(obj, System.Windows.Forms.DataGridView)
							If CurrentInfo.AlternatingRowFontSize > 0 Then
								.AlternatingRowsDefaultCellStyle.Font = GetAdjustedFont(.AlternatingRowsDefaultCellStyle.Font, _
										CurrentInfo.AlternatingRowFontSize, SizeProportion)
							End If
							If CurrentInfo.ColumnHeaderFontSize > 0 Then
								.ColumnHeadersDefaultCellStyle.Font = GetAdjustedFont(.ColumnHeadersDefaultCellStyle.Font, _
										CurrentInfo.ColumnHeaderFontSize, SizeProportion)
							End If
							If CurrentInfo.DefaultFontSize > 0 Then
								.DefaultCellStyle.Font = GetAdjustedFont(.DefaultCellStyle.Font, _
										CurrentInfo.DefaultFontSize, SizeProportion)
							End If
							If CurrentInfo.RowHeaderFontSize > 0 Then
								.RowHeadersDefaultCellStyle.Font = GetAdjustedFont(.RowHeadersDefaultCellStyle.Font, _
										CurrentInfo.RowHeaderFontSize, SizeProportion)
							End If
							If CurrentInfo.RowDefaultFontSize > 0 Then
								.RowsDefaultCellStyle.Font = GetAdjustedFont(.RowsDefaultCellStyle.Font, _
										CurrentInfo.RowDefaultFontSize, SizeProportion)
							End If
						End With
					End If
					' Unlike the other values, this is not truncated; it is handed to the
					' property's own type by late binding.
					If CurrentInfo.SpeedDistance > 0 Then obj.SpeedDistance = CurrentInfo.SpeedDistance * SizeProportion
					If CurrentInfo.BaseSize > 0 Then obj.BaseSize = Int(CurrentInfo.BaseSize * SizeProportion)
					If CurrentInfo.BaseSpacing > 0 Then obj.BaseSpacing = Int(CurrentInfo.BaseSpacing * SizeProportion)
					' The shape size is rebuilt per dimension, so an unrecorded dimension keeps
					' its current value.
					If TypeOf obj Is ShapeList Then
						Dim s As ShapeList = DirectCast(obj, ShapeList)
						Dim siz As Size = s.ShapeSize
						If CurrentInfo.ShapeSize.Width > 0 Then siz.Width = Int(CurrentInfo.ShapeSize.Width * SizeProportion)
						If CurrentInfo.ShapeSize.Height > 0 Then siz.Height = Int(CurrentInfo.ShapeSize.Height * SizeProportion)
						s.ShapeSize = siz
					End If
					' The thickness is a proportion rather than a pixel value, but it is still
					' multiplied by the same factor.
					If TypeOf obj Is Highlight Then DirectCast(obj, Highlight).ThicknessProportion = CurrentInfo.ThicknessProportion * SizeProportion
					
					'LOCATION (placed last on purpose)
					Dim ThisContainerLoc As Point
					' Continuing the 1.5 example with offset (200, 0), a top-level item recorded
					' at (40, 20) moves to (260, 30), while a nested one moves to (60, 30).
					If IsChild Then
						ThisContainerLoc = ContainerLoc
					Else
						ThisContainerLoc = Point.Empty
					End If
					' Line endpoints are coordinates in the ShapeContainer, so the offset is added
					' only when that container sits directly on the root.
					If TypeOf obj Is Microsoft.VisualBasic.PowerPacks.LineShape Then
						Dim a As Microsoft.VisualBasic.PowerPacks.LineShape = TryCast(obj, Microsoft.VisualBasic.PowerPacks.LineShape)
						a.StartPoint = Point.Add(ThisContainerLoc, New Size(Int(CurrentInfo.X1 * SizeProportion), Int(CurrentInfo.Y1 * SizeProportion)))
						a.EndPoint = Point.Add(ThisContainerLoc, New Size(Int(CurrentInfo.X2 * SizeProportion), Int(CurrentInfo.Y2 * SizeProportion)))
					Else
						LocInitial.X = ThisContainerLoc.X + Int(CurrentInfo.Location.X * SizeProportion)
						LocInitial.Y = ThisContainerLoc.Y + Int(CurrentInfo.Location.Y * SizeProportion)
						obj.location = LocInitial
					End If
					
				End If
			Next
		End Sub
		
		''' <summary>
		''' Builds a new Font that keeps the family, style, unit, character set and vertical flag,
		''' with the recorded size times the factor. The floor of 1 is applied before truncating, so
		''' 9 at 1.5 gives 13, and 0.5 at 1.5 gives 1.
		''' </summary>
		Private Function GetAdjustedFont(ByRef FontToAdjust As Font, ByVal RecordedFontSize As Single, ByVal SizeProportion As Double) As Font
			'Tightly-controlled function.  The other settings have to match the ORIGINAL font that
			' was RECORDED.  In this settings are all automatically assigned from the font.
			'Therefore, font.size actually is increased or decreased proportionally without affecting
			' any other parameters.
			Return New Font(FontToAdjust.FontFamily, _
				Int(Math.Max(RecordedFontSize * SizeProportion, 1)), _
				FontToAdjust.Style, FontToAdjust.Unit, FontToAdjust.GdiCharSet, FontToAdjust.GdiVerticalFont)
		End Function
		
	End Class
End Namespace
