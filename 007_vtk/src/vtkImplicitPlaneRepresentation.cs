using System;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// class to represent a plane implicit function
  /// </summary>
  /// <remarks>
  /// This class is a representation for the vtkImplicitPlaneWidget. It
  /// represents a plane which is defined by a normal and a point. Note
  /// that this widget is unbounded, so it is not clear what the bounding
  /// box should be during the pick operation (or when snapping to
  /// bounding box). In this case undefined bounds, i.e., vtkMath::Inf(),
  /// is used to specify an unbounded region. Make sure that you take
  /// this into account when you interpret the results of this
  /// representation (vtkHandleRepresentation::GetBounds() might return
  /// function bounds which is not what you want.)
  /// 
  /// To use this representation, the origin and normal must be specified
  /// (these can be set interactively as well using the widget). In
  /// addition, there are other plane properties that can be set such as
  /// its color, whether to draw the plane or not, etc.
  /// 
  /// One of the difficulties of using an unbounded widget is that it is
  /// difficult to adequately initialized (since bounding box
  /// information is not available). To work within the context of the
  /// 3D widgets, and their PlaceWidget() methods (which require a
  /// bounding box), this representation (and the 3D widget) uses the
  /// following strategy to set the initial viewing state ("state" refers
  /// to the state of the widget, which at any time can be in one of
  /// three states: Start, Definition, or Manipulation; the "start
  /// state" refers to the Start state of the widget when it is being
  /// placed) if the origin and normal are not specified. If the origin
  /// not specified, then its origin is set to the initial focal point of
  /// the camera. Otherwise, when the start state (i.e., initial placement)
  /// is triggered, the widget normal is computed in world space from
  /// the camera's position (from camera focal point to camera position,
  /// adjusted to the nearest axis if VTK_NORMAL_ADJUSTMENT_ON is
  /// enabled); once these values are set, the StartWidgetInteraction()
  /// method may be called to orient the widget from the camera's
  /// viewpoint and set the place the origin of the widget at the focal
  /// point. Thereafter the widget normal is fixed in world coordinates
  /// and the widget behaves like a 3D bounded widget with the initial
  /// bounds [-0.5,0.5] about the location of the widget origin. If not
  /// specified, the origin is initially set to the camera focal point
  /// at the time StartWidgetInteraction() is invoked.
  /// 
  /// @sa
  /// vtkImplicitPlaneWidget vtk3DWidget
  /// </remarks>
  public partial class vtkImplicitPlaneRepresentation : vtkWidgetRepresentation
  {
    #region Methods from the Class Interface

    /// <summary>
    /// Standard methods for the class.
    /// </summary>
    public  string GetClassName()
    {
    // Marshal.PtrToStringAnsi copies the null-terminated native text into a new managed string.
    // The native buffer is neither owned nor freed here.
    IntPtr tempReturn;
    // Looks up the managed wrapper registered for this native pointer. The "as" cast yields null
    // when none is registered or it is of another type, and that case throws instead of handing a
    // bad pointer to native code.
    vtkImplicitPlaneRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // The returned pointer is only read, never released, so the string stays owned by the native
    // side.
    tempReturn = vtkImplicitPlaneRepresentation_GetClassName_13(refthis.GetNativePointer());

    return Marshal.PtrToStringAnsi(tempReturn);
    }
    public  new vtkImplicitPlaneRepresentation NewInstance()
    {
    IntPtr tempReturn;
    vtkImplicitPlaneRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // The native call builds a fresh object of the same native class, not a copy of this one's
    // state.
    tempReturn = vtkImplicitPlaneRepresentation_NewInstance_14(refthis.GetNativePointer());

    // The new native object is wrapped with bConst false, the same way every wrapped return in
    // these files is built.
    return new vtkImplicitPlaneRepresentation(tempReturn, false);
    }

    public new  static vtkImplicitPlaneRepresentation SafeDownCast(vtkObject o)
    {
    IntPtr tempReturn;

    // o must be non-null, because its native pointer is read before any check is made.
    IntPtr tempo = o.GetNativePointer();
    vtkObject refo = vtkObjectBase.GetCSharpObject(tempo) as vtkObject;
    // The argument must already have a registered wrapper, or ApplicationException is thrown
    // before the native cast runs.
    if (null == refo)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // The native cast alone decides the result, which is null when the cast fails and is otherwise
    // wrapped directly as this type.
    tempReturn = vtkImplicitPlaneRepresentation_SafeDownCast(refo.GetNativePointer());
    if (tempReturn == IntPtr.Zero)
    {
    return null;
    }
    return new vtkImplicitPlaneRepresentation(tempReturn, false);
    }


    /// <summary>
    /// Specify the origin of the plane.
    /// </summary>
    public  void SetOrigin(double x, double y, double z)
    {
    vtkImplicitPlaneRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    vtkImplicitPlaneRepresentation_SetOrigin_15(refthis.GetNativePointer(),x, y, z);
    }


    /// <summary>
    /// Specify the origin of the plane.
    /// </summary>
    public  double[] GetOrigin()
    {
      // The result is a new three-element copy, so editing the array does not move the plane. Call
      // SetOrigin for that.
      IntPtr tempReturn;
      vtkImplicitPlaneRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneRepresentation;
      if (null == refthis)
      {
      throw new ApplicationException("Could not downcast pointer to native class.");
      }

      // The pointer refers to native memory holding three doubles, read in place and not freed.
      tempReturn = vtkImplicitPlaneRepresentation_GetOrigin_16(refthis.GetNativePointer());

      double[]          resultToReturn = new double[3];
      for (uint i=0; i<3; ++i)
      {
      // Element i sits at byte offset i*8, so i = 0, 1, 2 reads offsets 0, 8, 16 for x, y, z. The
      // 64-bit pattern is reinterpreted as a double, not converted numerically.
      resultToReturn[i] = BitConverter.Int64BitsToDouble(Marshal.ReadInt64(tempReturn, (int)(i*8)));
      }

    return resultToReturn;
    }


    /// <summary>
    /// Specify the normal to the plane.
    /// </summary>
    public  void SetNormal(double x, double y, double z)
    {
    vtkImplicitPlaneRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    vtkImplicitPlaneRepresentation_SetNormal_18(refthis.GetNativePointer(),x, y, z);
    }


    /// <summary>
    /// Specify the normal to the plane.
    /// </summary>
    public  double[] GetNormal()
    {
      IntPtr tempReturn;
      vtkImplicitPlaneRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneRepresentation;
      if (null == refthis)
      {
      throw new ApplicationException("Could not downcast pointer to native class.");
      }

      // The layout matches GetOrigin: x, y, z at byte offsets 0, 8, 16, copied out so later native
      // changes do not show up in the returned array.
      tempReturn = vtkImplicitPlaneRepresentation_GetNormal_19(refthis.GetNativePointer());

      double[]          resultToReturn = new double[3];
      for (uint i=0; i<3; ++i)
      {
      resultToReturn[i] = BitConverter.Int64BitsToDouble(Marshal.ReadInt64(tempReturn, (int)(i*8)));
      }

    return resultToReturn;
    }


    /// <summary>
    /// Set the normal to one of the x-y-z axes.
    /// </summary>
    public  void SetNormalToXAxis(int arg0)
    {
    vtkImplicitPlaneRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // arg0 is passed to native code unchecked.
    vtkImplicitPlaneRepresentation_SetNormalToXAxis_21(refthis.GetNativePointer(),arg0);
    }


    /// <summary>
    /// Set the normal to one of the x-y-z axes.
    /// </summary>
    public  void SetNormalToYAxis(int arg0)
    {
    vtkImplicitPlaneRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    vtkImplicitPlaneRepresentation_SetNormalToYAxis_22(refthis.GetNativePointer(),arg0);
    }


    /// <summary>
    /// Set the normal to one of the x-y-z axes.
    /// </summary>
    public  void SetNormalToZAxis(int arg0)
    {
    vtkImplicitPlaneRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    vtkImplicitPlaneRepresentation_SetNormalToZAxis_23(refthis.GetNativePointer(),arg0);
    }


    /// <summary>
    /// Control the appearance of the plane itself, as well as
    /// the cutter used to generate the polygonal output.
    /// </summary>
    public  void SetDrawPlane(int plane)
    {
    vtkImplicitPlaneRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // The int is forwarded as given. No range is enforced on this side.
    vtkImplicitPlaneRepresentation_SetDrawPlane_24(refthis.GetNativePointer(),plane);
    }


    /// <summary>
    /// Grab the polydata acting as the cut plane.
    /// </summary>
    public  void GetPolyData(vtkPolyData pd)
    {
    // The caller supplies and owns pd, which is filled in place. pd must be non-null and
    // registered, and it is checked before this object.
    vtkPolyData locpd = vtkObjectBase.GetCSharpObject(pd.GetNativePointer()) as vtkPolyData;
    if (null == locpd)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }
    vtkImplicitPlaneRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    vtkImplicitPlaneRepresentation_GetPolyData_26(refthis.GetNativePointer(),locpd.GetNativePointer());
    }


    public  vtkPolyDataAlgorithm GetPolyDataAlgorithm()
    {
    IntPtr tempReturn;
    vtkImplicitPlaneRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    tempReturn = vtkImplicitPlaneRepresentation_GetPolyDataAlgorithm_27(refthis.GetNativePointer());

    // The algorithm is wrapped with bConst false, like the other returned objects.
    return new vtkPolyDataAlgorithm(tempReturn, false);
    }

    /// <summary>
    /// Get the implicit plane (including origin and normal) in the form
    /// of a functional class. This form of the plane can be used to define
    /// other widgets (or filters, etc.). Note that the properties of the
    /// plane can be retrieved from the provided vtkPlane object. Also the
    /// plane is defined w.r.t. the WORLD coordinate system. However,
    /// the origin, normal, and bounds (i.e., GetProps(vtkProp3D l)) may
    /// all be expressed in the logical coordinates of the widget via
    /// transformation with the transform associated with the data.
    /// </summary>
    public  void GetPlane(vtkPlane plane)
    {
    // plane is filled in place rather than returned, so the caller keeps ownership of it. It must
    // be non-null and registered.
    vtkPlane locplane = vtkObjectBase.GetCSharpObject(plane.GetNativePointer()) as vtkPlane;
    if (null == locplane)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }
    vtkImplicitPlaneRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    vtkImplicitPlaneRepresentation_GetPlane_28(refthis.GetNativePointer(),locplane.GetNativePointer());
    }


    // Methods defining the bounding box transformed by the data undergoing
    // implicit plane cutting.
    public  void UpdatePlacement()
    {
    vtkImplicitPlaneRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // Runs entirely on the native side. No managed state changes here.
    vtkImplicitPlaneRepresentation_UpdatePlacement_29(refthis.GetNativePointer());
    }
    #endregion





    #region Class Constructors and Destructors

    /// <summary>
    /// Passing false to base stops the base class from creating a native object, so exactly one
    /// native object exists: the one made below.
    /// </summary>
    public  vtkImplicitPlaneRepresentation()
      : base(false) // Don't allow vtkobject to create the native object
    {
      // The native object is created before the wrapper takes it, so a failure in SetNativePointer
      // would otherwise leave it with no owner.
      IntPtr tempReturn = vtkImplicitPlaneRepresentation_vtkImplicitPlaneRepresentation_17();
      bool success = false;
      try
      {
        SetNativePointer(tempReturn);
        success = true;
      }
      finally
      {
        // Because there is no catch, Dispose(true) cleans up and the original exception still
        // reaches the caller.
        if (!success)
        {
          Dispose(true);
        }
      }
    }

    /// <summary>
    /// The flag is forwarded unchanged. The default constructor passes false here to keep base from
    /// creating its own native object.
    /// </summary>
    public vtkImplicitPlaneRepresentation(bool donothing)
    	: base(donothing)
    {
    }

    /// <summary>
    /// Wraps an existing native pointer instead of creating one. Every wrapped return in this class
    /// comes through here.
    /// </summary>
    public vtkImplicitPlaneRepresentation(IntPtr native, bool bConst)
    	: base(native, bConst)
    {
    }

    #endregion

   #region Protected Members
        /// <summary>
        /// This class holds nothing of its own to release. Both branches reach base.Dispose, and
        /// the finally keeps base running even if the empty try later gains cleanup that throws.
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
