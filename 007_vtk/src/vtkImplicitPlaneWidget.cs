using System;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// 3D widget for manipulating an infinite plane
  /// </summary>
  /// <remarks>
  /// This 3D widget defines an implicit plane. This plane can be used
  /// to perform operations like clipping, cutting, and probing. (Note
  /// that the widget only defines a plane, it doesn't perform these
  /// operations itself. To do this, you'll have to write a callback
  /// that uses GetPlane() to obtain the implicit function (and
  /// optionally GetPolyData() to obtain the polygonal representation).)
  /// The user interacts with the widget by using the left mouse button
  /// to grab and move different parts of the widget (origin, normal,
  /// sides).
  /// 
  /// Specify the instance variable PlaceFactor to control how large the
  /// initial widget appears after PlaceWidget() is called.
  /// 
  /// The class also generates events. The most important event of
  /// interest to users is the InteractionEvent. The class also generates
  /// the EndInteractionEvent when a user releases the mouse button.
  /// 
  /// @warning
  /// Note that in many applications the widget observer should only
  /// process one or the other of these events (InteractionEvent
  /// versus EndInteractionEvent) because they are both informing
  /// about the same widget state.
  /// 
  /// @sa
  /// vtk3DWidget vtkBoxWidget vtkSphereWidget vtkLineWidget
  /// </remarks>
  public partial class vtkImplicitPlaneWidget : vtkPolyDataSourceWidget
  {
    #region Methods from the Class Interface

    /// <summary>
    /// Standard methods for the class.
    /// </summary>
    public  string GetClassName()
    {
    IntPtr tempReturn;
    // A native pointer with no registered wrapper of this type throws instead of reaching native
    // code.
    vtkImplicitPlaneWidget refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneWidget;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // The string is copied to managed memory. The native text is only borrowed.
    tempReturn = vtkImplicitPlaneWidget_GetClassName_33(refthis.GetNativePointer());

    return Marshal.PtrToStringAnsi(tempReturn);
    }
    public  new vtkImplicitPlaneWidget NewInstance()
    {
    IntPtr tempReturn;
    vtkImplicitPlaneWidget refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneWidget;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // The native side makes a new object of the same class, which is then wrapped with bConst
    // false.
    tempReturn = vtkImplicitPlaneWidget_NewInstance_34(refthis.GetNativePointer());

    return new vtkImplicitPlaneWidget(tempReturn, false);
    }

    public new  static vtkImplicitPlaneWidget SafeDownCast(vtkObject o)
    {
    IntPtr tempReturn;

    // A null o fails here, before the registration check below.
    IntPtr tempo = o.GetNativePointer();
    vtkObject refo = vtkObjectBase.GetCSharpObject(tempo) as vtkObject;
    if (null == refo)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // A non-null result of the native cast is wrapped as this type; a null result gives null.
    tempReturn = vtkImplicitPlaneWidget_SafeDownCast(refo.GetNativePointer());
    if (IntPtr.Zero == tempReturn)
    {
    return null;
    }
    return new vtkImplicitPlaneWidget(tempReturn, false);
    }


    /// <summary>
    /// Returns a new managed copy of the origin. Writing into it has no effect on the widget.
    /// </summary>
    public  double[] GetOrigin()
    {
    IntPtr tempReturn;
    vtkImplicitPlaneWidget refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneWidget;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    tempReturn = vtkImplicitPlaneWidget_GetOrigin_38(refthis.GetNativePointer());

      double[]          resultToReturn = new double[3];
      for (uint i=0; i<3; ++i)
      {
      // Three doubles at byte offsets 0, 8, 16, with the bits reinterpreted rather than converted.
      resultToReturn[i] = BitConverter.Int64BitsToDouble(Marshal.ReadInt64(tempReturn, (int)(i*8)));
      }

    return resultToReturn;
    }

    public  void SetNormal(double x, double y, double z)
    {
    vtkImplicitPlaneWidget refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneWidget;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // The three components are forwarded as given.
    vtkImplicitPlaneWidget_SetNormal_39(refthis.GetNativePointer(),x, y, z);
    }

    public  double[] GetNormal()
    {
    IntPtr tempReturn;
    vtkImplicitPlaneWidget refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneWidget;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    tempReturn = vtkImplicitPlaneWidget_GetNormal_40(refthis.GetNativePointer());

      double[]          resultToReturn = new double[3];
      for (uint i=0; i<3; ++i)
      {
      // The normal is read with the same layout as the origin, and the array is a detached copy.
      resultToReturn[i] = BitConverter.Int64BitsToDouble(Marshal.ReadInt64(tempReturn, (int)(i*8)));
      }

    return resultToReturn;
    }

    public  void SetNormalToXAxis(int arg0)
    {
    vtkImplicitPlaneWidget refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneWidget;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // arg0 is forwarded without checks. The same holds for the Y and Z variants below.
    vtkImplicitPlaneWidget_SetNormalToXAxis_42(refthis.GetNativePointer(),arg0);
    }

    public  void SetNormalToYAxis(int arg0)
    {
    vtkImplicitPlaneWidget refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneWidget;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    vtkImplicitPlaneWidget_SetNormalToYAxis_43(refthis.GetNativePointer(),arg0);
    }


    public  void SetNormalToZAxis(int arg0)
    {
    vtkImplicitPlaneWidget refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneWidget;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    vtkImplicitPlaneWidget_SetNormalToZAxis_44(refthis.GetNativePointer(),arg0);
    }


    /// <summary>
    /// Enable/disable the drawing of the plane. In some cases the plane
    /// interferes with the object that it is operating on (i.e., the
    /// plane interferes with the cut surface it produces resulting in
    /// z-buffer artifacts.)
    /// </summary>
    public  void SetDrawPlane(int plane)
    {
    vtkImplicitPlaneWidget refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneWidget;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // The flag is passed straight through, with no range check on this side.
    vtkImplicitPlaneWidget_SetDrawPlane_46(refthis.GetNativePointer(),plane);
    }


    /// <summary>
    /// Grab the polydata (including points) that defines the
    /// plane.  The polydata consists of (res+1)*(res+1) points, and
    /// res*res quadrilateral polygons, where res is the resolution of
    /// the implicit plane widget. These point values are guaranteed to
    /// be up to date when either the InteractionEvent or
    /// StartInteractionEvent events are invoked. The user provides the
    /// vtkPolyData and the points and polyplane are added to it.
    /// </summary>
    public  void GetPolyData(vtkPolyData pd)
    {
    // pd is filled in place and stays owned by the caller. It must be non-null and registered, and
    // it is checked before this widget.
    vtkPolyData locpd = vtkObjectBase.GetCSharpObject(pd.GetNativePointer()) as vtkPolyData;
    if (null == locpd)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }
    vtkImplicitPlaneWidget refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneWidget;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    vtkImplicitPlaneWidget_GetPolyData_48(refthis.GetNativePointer(),locpd.GetNativePointer());
    }

    public  void GetPlane(vtkPlane plane)
    {
    // The caller's vtkPlane receives the plane. A null or unregistered argument throws before any
    // native call.
    vtkPlane locplane = vtkObjectBase.GetCSharpObject(plane.GetNativePointer()) as vtkPlane;
    if (null == locplane)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }
    vtkImplicitPlaneWidget refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneWidget;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    vtkImplicitPlaneWidget_GetPlane_50(refthis.GetNativePointer(),locplane.GetNativePointer());
    }


    #endregion





    #region Class Constructors and Destructors

    /// <summary>
    /// base(false) keeps the base class from making a second native object, so this constructor
    /// supplies the only one.
    /// </summary>
    public  vtkImplicitPlaneWidget()
      : base(false) // Don't allow vtkobject to create the native object
    {
      // The native object is created before any managed ownership exists.
      IntPtr tempReturn = vtkImplicitPlaneWidget_vtkImplicitPlaneWidget_36();
      bool success = false;
      try
      {
        SetNativePointer(tempReturn);
        success = true;
      }
      finally
      {
        // If SetNativePointer throws, Dispose(true) runs and the exception still propagates, since
        // there is no catch.
        if (!success)
        {
          Dispose(true);
        }
      }
    }

    public vtkImplicitPlaneWidget(bool donothing)
    	: base(donothing)
    {
    }

    /// <summary>
    /// Adopts an existing native pointer. NewInstance and SafeDownCast build their results here.
    /// </summary>
    public vtkImplicitPlaneWidget(IntPtr native, bool bConst)
    	: base(native, bConst)
    {
    }

    #endregion

   #region Protected Members
        /// <summary>
        /// No extra resources are held, so both branches defer to base, and the finally makes sure
        /// base still runs.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                try
                {
                }
                finally { base.Dispose(disposing); }
            }
           else { base.Dispose(disposing); }
        }

    #endregion



  }
}
