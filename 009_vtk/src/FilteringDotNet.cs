/*
 * Wraps native objects as managed classes that each keep an inherited native pointer, m_instance.
 * Every method first passes that pointer through a Module1 conversion and throws
 * ApplicationException when the result is zero. It then calls one more Module1 function and turns
 * the raw result into a managed string or a new wrapper object. A constructor either gets a fresh
 * pointer from Module1 and stores it through SetNativePointer, adopts a pointer the caller
 * supplies, or defers to the base. Disposal always ends in the base Dispose with the same flag.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk {
  /// <summary>
  /// Instance methods declared here reach the native object through Module1.cdx on m_instance; the
  /// subclass vtkDataSetToStructuredPointsFilter inherits SetOutput and both GetOutput overloads,
  /// so those keep using cdx even on a subclass instance.
  /// </summary>
  public class vtkStructuredPointsSource : vtkSource  {
    /// <summary>
    /// Gets a raw char pointer from Module1.vo and copies it into a managed string; nothing here
    /// releases the native buffer.
    /// </summary>
    public  string GetClassName () {
      unsafe {
        global::vtkStructuredPointsSource * ptr0;
        // The cast to vtkObjectBase* means the same conversion accepts a pointer from any wrapper;
        // a zero result ends the call with ApplicationException before any further native call is
        // made.
        ptr0 = Module1.cdx((global::vtkObjectBase * ) m_instance.ToPointer());
        if (0 == (nint) ptr0)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte * ret;
        System.IntPtr ip;
        ret = Module1.vo((global::vtkObjectBase * ) ptr0);
        ip = new System.IntPtr ((void*) ret);
        // PtrToStringAnsi copies bytes up to the first zero byte into a new managed string, and
        // returns null if ret is zero.
        return Marshal.PtrToStringAnsi(ip);
      }
    }
    /// <summary>
    /// Returns a separate managed wrapper over the pointer Module1.cdy gives back, not this object.
    /// </summary>
    public vtkStructuredPointsSource NewInstance () {
      unsafe {
        global::vtkStructuredPointsSource * ptr0;
        ptr0 = Module1.cdx((global::vtkObjectBase * ) m_instance.ToPointer());
        if (0 == (nint) ptr0)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkStructuredPointsSource * ret;
        System.IntPtr ip;
        ret = Module1.cdy((global::vtkStructuredPointsSource*) ptr0);
        ip = new System.IntPtr ((void*) ret);
        // The returned pointer gets no zero check, so a zero result yields a wrapper over
        // IntPtr.Zero rather than null.
        return new vtkStructuredPointsSource (ip, false);
      }
    }
    /// <summary>
    /// The argument is converted before the instance, so a rejected output stops the call before
    /// m_instance is touched; a null output throws NullReferenceException at GetNativePointer
    /// before any Module1 call.
    /// </summary>
    public void SetOutput (vtkStructuredPoints output) {
        unsafe {
        global::vtkStructuredPoints * ptr1;
        ptr1 = Module1.cdp((global::vtkObjectBase * ) output.GetNativePointer().ToPointer());
        if (0 == (nint) ptr1)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkStructuredPointsSource * ptr0;
        ptr0 = Module1.cdx((global::vtkObjectBase * ) m_instance.ToPointer());
        if (0 == (nint) ptr0)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Reached only when both conversions gave non-zero pointers.
        Module1.cdz((global::vtkStructuredPointsSource*) ptr0 , (global::vtkStructuredPoints*) ptr1);
      }
    }
    /// <summary>
    /// idx is passed through as Int32 with no range check on the managed side, so negative or large
    /// values reach Module1.cea unchanged.
    /// </summary>
    public vtkStructuredPoints GetOutput (int idx) {
      unsafe {
        global::vtkStructuredPointsSource * ptr0;
        ptr0 = Module1.cdx((global::vtkObjectBase * ) m_instance.ToPointer());
        if (0 == (nint) ptr0)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkStructuredPoints * ret;
        System.IntPtr ip;
        ret = Module1.cea((global::vtkStructuredPointsSource*) ptr0 , (System.Int32) idx);
        ip = new System.IntPtr ((void*) ret);
        return new vtkStructuredPoints (ip, false);
      }
    }
    /// <summary>
    /// Calls the same Module1 function as the indexed overload but with only the instance pointer;
    /// the result is again wrapped without a zero check.
    /// </summary>
    public vtkStructuredPoints GetOutput () {
      unsafe {
        global::vtkStructuredPointsSource * ptr0;
        ptr0 = Module1.cdx((global::vtkObjectBase * ) m_instance.ToPointer());
        if (0 == (nint) ptr0)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkStructuredPoints * ret;
        System.IntPtr ip;
        ret = Module1.cea((global::vtkStructuredPointsSource*) ptr0);
        ip = new System.IntPtr ((void*) ret);
        return new vtkStructuredPoints (ip, false);
      }
    }
    public vtkStructuredPointsSource() : base(false) {
      unsafe {
        // ret0 becomes true only after SetNativePointer returns; if Module1.wc or SetNativePointer
        // throws, the finally block sees false and hands the partly built object to
        // base.Dispose(true), and the exception still reaches the caller.
        bool ret0 = false;
        try {
            nint n1;
            void * ret;
            ret = Module1.wc();
            n1 = new System.IntPtr ((void*) ret);
            this.SetNativePointer(n1);
            ret0 = true;
        } finally {
          if (!ret0) {
            base.Dispose(true);
          }
        }
      }
    }
    /// <summary>
    /// Sets no native pointer itself; subclass default constructors chain here with false and then
    /// install their own pointer.
    /// </summary>
    public vtkStructuredPointsSource([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }
    /// <summary>
    /// Adopts an existing native pointer; the wrapping methods in this file use this form with
    /// bConst false.
    /// </summary>
    public vtkStructuredPointsSource( nint native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst) {
    }
    /// <summary>
    /// Empty, since no managed state is kept at this level.
    /// </summary>
    private void ReleaseManagedResources(){
    }
    /// <summary>
    /// With disposing true the managed hook runs first and base.Dispose(true) follows in finally,
    /// so base cleanup runs even if the hook throws; with false the hook is skipped and
    /// base.Dispose(false) is called directly.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
        if ((disposing == true)) {
            try {
                {
                ReleaseManagedResources();
                }
            } finally {
                base.Dispose(true);
            }
        } else {
            base.Dispose(false);
        }
    }
  }
  /// <summary>
  /// Methods declared here convert through Module1.aoy, while inherited SetOutput and GetOutput
  /// still convert through cdx.
  /// </summary>
  public class vtkDataSetToStructuredPointsFilter : vtkStructuredPointsSource  {
    public  string GetClassName () {
      unsafe {
        global::vtkDataSetToStructuredPointsFilter * ptr0;
        ptr0 = Module1.aoy((global::vtkObjectBase * ) m_instance.ToPointer());
        if (0 == (nint) ptr0)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte * ret;
        System.IntPtr ip;
        ret = Module1.vo((global::vtkObjectBase * ) ptr0);
        ip = new System.IntPtr ((void*) ret);
        return Marshal.PtrToStringAnsi(ip);
      }
    }
    /// <summary>
    /// Has the same signature as the parent's NewInstance (as GetClassName does), so it hides
    /// rather than overrides it: a reference typed as vtkStructuredPointsSource calls the parent
    /// version.
    /// </summary>
    public vtkDataSetToStructuredPointsFilter NewInstance () {
      unsafe {
        global::vtkDataSetToStructuredPointsFilter * ptr0;
        ptr0 = Module1.aoy((global::vtkObjectBase * ) m_instance.ToPointer());
        if (0 == (nint) ptr0)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkDataSetToStructuredPointsFilter * ret;
        System.IntPtr ip;
        ret = Module1.aoz((global::vtkDataSetToStructuredPointsFilter*) ptr0);
        ip = new System.IntPtr ((void*) ret);
        return new vtkDataSetToStructuredPointsFilter (ip, false);
      }
    }
    /// <summary>
    /// The pointer from Module1.apa is wrapped as a plain vtkDataSet with no zero check and no
    /// narrowing to a more specific managed type.
    /// </summary>
    public vtkDataSet GetInput () {
      unsafe {
        global::vtkDataSetToStructuredPointsFilter * ptr0;
        ptr0 = Module1.aoy((global::vtkObjectBase * ) m_instance.ToPointer());
        if (0 == (nint) ptr0)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkDataSet * ret;
        System.IntPtr ip;
        ret = Module1.apa((global::vtkDataSetToStructuredPointsFilter*) ptr0);
        ip = new System.IntPtr ((void*) ret);
        return new vtkDataSet (ip, false);
      }
    }
    /// <summary>
    /// base(false) resolves to the parent's bool constructor, which stores no pointer, so the
    /// pointer from Module1.wc installed here is the only one set.
    /// </summary>
    public vtkDataSetToStructuredPointsFilter() : base(false) {
      unsafe {
        bool ret0 = false;
        try {
            nint n1;
            void * ret;
            ret = Module1.wc();
            n1 = new System.IntPtr ((void*) ret);
            this.SetNativePointer(n1);
            ret0 = true;
        } finally {
          if (!ret0) {
            base.Dispose(true);
          }
        }
      }
    }
    public vtkDataSetToStructuredPointsFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }
    public vtkDataSetToStructuredPointsFilter( nint native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst) {
    }
    private void ReleaseManagedResources(){
    }
    /// <summary>
    /// Both branches end in the parent's Dispose with the same flag, which in turn runs that
    /// class's own hook.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
        if ((disposing == true)) {
            try {
            } finally {
                base.Dispose(true);
            }
        } else {
            base.Dispose(false);
        }
    }
  }
  /// <summary>
  /// Parallels vtkStructuredPointsSource, with Module1.cjw as the instance conversion and
  /// vtkUnstructuredGrid as the output wrapper type.
  /// </summary>
  public class vtkUnstructuredGridSource : vtkSource  {
    public  string GetClassName () {
      unsafe {
        global::vtkUnstructuredGridSource * ptr0;
        ptr0 = Module1.cjw((global::vtkObjectBase * ) m_instance.ToPointer());
        if (0 == (nint) ptr0)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte * ret;
        System.IntPtr ip;
        ret = Module1.vo((global::vtkObjectBase * ) ptr0);
        ip = new System.IntPtr ((void*) ret);
        return Marshal.PtrToStringAnsi(ip);
      }
    }
    public vtkUnstructuredGridSource NewInstance () {
      unsafe {
        global::vtkUnstructuredGridSource * ptr0;
        ptr0 = Module1.cjw((global::vtkObjectBase * ) m_instance.ToPointer());
        if (0 == (nint) ptr0)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkUnstructuredGridSource * ret;
        System.IntPtr ip;
        ret = Module1.cjx((global::vtkUnstructuredGridSource*) ptr0);
        ip = new System.IntPtr ((void*) ret);
        return new vtkUnstructuredGridSource (ip, false);
      }
    }
    /// <summary>
    /// idx goes to Module1.cjy unchecked; the returned pointer is wrapped even if zero.
    /// </summary>
    public vtkUnstructuredGrid GetOutput (int idx) {
      unsafe {
        global::vtkUnstructuredGridSource * ptr0;
        ptr0 = Module1.cjw((global::vtkObjectBase * ) m_instance.ToPointer());
        if (0 == (nint) ptr0)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkUnstructuredGrid * ret;
        System.IntPtr ip;
        ret = Module1.cjy((global::vtkUnstructuredGridSource*) ptr0 , (System.Int32) idx);
        ip = new System.IntPtr ((void*) ret);
        return new vtkUnstructuredGrid (ip, false);
      }
    }
    public vtkUnstructuredGrid GetOutput () {
      unsafe {
        global::vtkUnstructuredGridSource * ptr0;
        ptr0 = Module1.cjw((global::vtkObjectBase * ) m_instance.ToPointer());
        if (0 == (nint) ptr0)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkUnstructuredGrid * ret;
        System.IntPtr ip;
        ret = Module1.cjy((global::vtkUnstructuredGridSource*) ptr0);
        ip = new System.IntPtr ((void*) ret);
        return new vtkUnstructuredGrid (ip, false);
      }
    }
    /// <summary>
    /// Converts output through Module1.blr first and this instance through cjw second; a zero from
    /// either throws before cjz is called, and a null output throws NullReferenceException first.
    /// </summary>
    public void SetOutput (vtkUnstructuredGrid output) {
        unsafe {
        global::vtkUnstructuredGrid * ptr1;
        ptr1 = Module1.blr((global::vtkObjectBase * ) output.GetNativePointer().ToPointer());
        if (0 == (nint) ptr1)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkUnstructuredGridSource * ptr0;
        ptr0 = Module1.cjw((global::vtkObjectBase * ) m_instance.ToPointer());
        if (0 == (nint) ptr0)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.cjz((global::vtkUnstructuredGridSource*) ptr0 , (global::vtkUnstructuredGrid*) ptr1);
      }
    }
    /// <summary>
    /// Same rollback as the other constructors: a throw before ret0 is set sends the object to
    /// base.Dispose(true).
    /// </summary>
    public vtkUnstructuredGridSource() : base(false) {
      unsafe {
        bool ret0 = false;
        try {
            nint n1;
            void * ret;
            ret = Module1.wc();
            n1 = new System.IntPtr ((void*) ret);
            this.SetNativePointer(n1);
            ret0 = true;
        } finally {
          if (!ret0) {
            base.Dispose(true);
          }
        }
      }
    }
    /// <summary>
    /// Stores no pointer; vtkDataSetToUnstructuredGridFilter chains here with false.
    /// </summary>
    public vtkUnstructuredGridSource([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }
    public vtkUnstructuredGridSource( nint native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst) {
    }
    private void ReleaseManagedResources(){
    }
    /// <summary>
    /// The hook runs only when disposing is true, and base.Dispose(true) runs in finally whatever
    /// the hook does.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
        if ((disposing == true)) {
            try {
                {
                ReleaseManagedResources();
                }
            } finally {
                base.Dispose(true);
            }
        } else {
            base.Dispose(false);
        }
    }
  }
  /// <summary>
  /// Methods declared here convert through Module1.apb; the inherited output methods convert
  /// through cjw.
  /// </summary>
  public class vtkDataSetToUnstructuredGridFilter : vtkUnstructuredGridSource  {
    public  string GetClassName () {
      unsafe {
        global::vtkDataSetToUnstructuredGridFilter * ptr0;
        ptr0 = Module1.apb((global::vtkObjectBase * ) m_instance.ToPointer());
        if (0 == (nint) ptr0)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte * ret;
        System.IntPtr ip;
        ret = Module1.vo((global::vtkObjectBase * ) ptr0);
        ip = new System.IntPtr ((void*) ret);
        return Marshal.PtrToStringAnsi(ip);
      }
    }
    /// <summary>
    /// Hides the parent's NewInstance, so the static type of the reference decides which native
    /// call runs.
    /// </summary>
    public vtkDataSetToUnstructuredGridFilter NewInstance () {
      unsafe {
        global::vtkDataSetToUnstructuredGridFilter * ptr0;
        ptr0 = Module1.apb((global::vtkObjectBase * ) m_instance.ToPointer());
        if (0 == (nint) ptr0)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkDataSetToUnstructuredGridFilter * ret;
        System.IntPtr ip;
        ret = Module1.apc((global::vtkDataSetToUnstructuredGridFilter*) ptr0);
        ip = new System.IntPtr ((void*) ret);
        return new vtkDataSetToUnstructuredGridFilter (ip, false);
      }
    }
    /// <summary>
    /// Returns a general vtkDataSet wrapper over the pointer from Module1.apd, zero included.
    /// </summary>
    public vtkDataSet GetInput () {
      unsafe {
        global::vtkDataSetToUnstructuredGridFilter * ptr0;
        ptr0 = Module1.apb((global::vtkObjectBase * ) m_instance.ToPointer());
        if (0 == (nint) ptr0)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkDataSet * ret;
        System.IntPtr ip;
        ret = Module1.apd((global::vtkDataSetToUnstructuredGridFilter*) ptr0);
        ip = new System.IntPtr ((void*) ret);
        return new vtkDataSet (ip, false);
      }
    }
    /// <summary>
    /// Chains to the parent's bool constructor, which sets nothing, then installs the pointer from
    /// Module1.wc with the same rollback on failure.
    /// </summary>
    public vtkDataSetToUnstructuredGridFilter() : base(false) {
      unsafe {
        bool ret0 = false;
        try {
            nint n1;
            void * ret;
            ret = Module1.wc();
            n1 = new System.IntPtr ((void*) ret);
            this.SetNativePointer(n1);
            ret0 = true;
        } finally {
          if (!ret0) {
            base.Dispose(true);
          }
        }
      }
    }
    public vtkDataSetToUnstructuredGridFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }
    public vtkDataSetToUnstructuredGridFilter( nint native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst) {
    }
    private void ReleaseManagedResources(){
    }
    /// <summary>
    /// Passes the flag unchanged to vtkUnstructuredGridSource.Dispose.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
        if ((disposing == true)) {
            try {
            } finally {
                base.Dispose(true);
            }
        } else {
            base.Dispose(false);
        }
    }
  }
  /// <summary>
  /// Unlike the other classes here, its default constructor takes its pointer from Module1.apz, and
  /// it adds a static SafeDownCast.
  /// </summary>
  public class vtkDirectedGraph : vtkGraph  {
    public  string GetClassName () {
      unsafe {
        global::vtkDirectedGraph * ptr0;
        ptr0 = Module1.apx((global::vtkObjectBase * ) m_instance.ToPointer());
        if (0 == (nint) ptr0)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte * ret;
        System.IntPtr ip;
        ret = Module1.vo((global::vtkObjectBase * ) ptr0);
        ip = new System.IntPtr ((void*) ret);
        return Marshal.PtrToStringAnsi(ip);
      }
    }
    public vtkDirectedGraph NewInstance () {
      unsafe {
        global::vtkDirectedGraph * ptr0;
        ptr0 = Module1.apx((global::vtkObjectBase * ) m_instance.ToPointer());
        if (0 == (nint) ptr0)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkDirectedGraph * ret;
        System.IntPtr ip;
        ret = Module1.apy((global::vtkDirectedGraph*) ptr0);
        ip = new System.IntPtr ((void*) ret);
        return new vtkDirectedGraph (ip, false);
      }
    }
    /// <summary>
    /// Works in two steps: o's pointer must pass Module1.wj, and a zero there throws; the result
    /// then goes to apx and is wrapped without a zero check. A null o throws
    /// NullReferenceException.
    /// </summary>
    public static vtkDirectedGraph SafeDownCast (vtkObject o) {
        unsafe {
        global::vtkObject * ptr0;
        ptr0 = Module1.wj((global::vtkObjectBase * ) o.GetNativePointer().ToPointer());
        if (0 == (nint) ptr0)
        {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkDirectedGraph * ret;
        System.IntPtr ip;
        // apx is the same conversion the instance methods apply to m_instance.
        ret = Module1.apx((global::vtkObjectBase*) ptr0 );
        ip = new System.IntPtr ((void*) ret);
        return new vtkDirectedGraph (ip, false);
      }
    }
    /// <summary>
    /// ret0 guards the rollback: if apz or SetNativePointer throws, base.Dispose(true) runs and the
    /// exception propagates.
    /// </summary>
    public vtkDirectedGraph() : base(false) {
      unsafe {
        bool ret0 = false;
        try {
            nint n1;
            global::vtkDirectedGraph * ret;
            ret = Module1.apz();
            n1 = new System.IntPtr ((void*) ret);
            this.SetNativePointer(n1);
            ret0 = true;
        } finally {
          if (!ret0) {
            base.Dispose(true);
          }
        }
      }
    }
    /// <summary>
    /// Stores no pointer; the base receives donothing unchanged.
    /// </summary>
    public vtkDirectedGraph([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }
    public vtkDirectedGraph( nint native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst) {
    }
    private void ReleaseManagedResources(){
    }
    /// <summary>
    /// The empty hook runs before base.Dispose(true) only when disposing is true.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
        if ((disposing == true)) {
            try {
                {
                ReleaseManagedResources();
                }
            } finally {
                base.Dispose(true);
            }
        } else {
            base.Dispose(false);
        }
    }
  }
}
