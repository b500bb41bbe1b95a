/*
 * Wraps a native VTK edge-table object for .NET code. Every public method narrows the native
 * pointer in m_instance to the edge-table type, throws ApplicationException when that gives zero,
 * then forwards its arguments to one flat C entry point and returns any native result unchanged.
 * The class declares no fields of its own, so insertion, lookup, traversal and reset all act on
 * state kept by that one native object. The parameterless constructor creates the native object,
 * and the IntPtr constructor wraps an existing pointer, which is how NewInstance and SafeDownCast
 * build their results.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    ///  Storage of edges, each given by a pair of
    ///          point ids.
    /// </summary>
    /// <remarks>
    ///  Storage of edges, each given by a pair of
    ///          point ids.
    /// </remarks>
    public class vtkEdgeTable : vtkObject
    {
        #region Methods
        /// <summary>
        /// Get the name of this class.
        /// This replaces the Instance->GetClassName() of older wrappings
        /// </summary>
        unsafe public string GetClassName()
        {
            global::vtkEdgeTable* pReturn = global::vtkEdgeTableC.vtkEdgeTable_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr vStr = (global::System.IntPtr)global::vtkObjectC.vtkObject_GetClassName(pReturn);
            // PtrToStringAnsi copies the characters into a new managed string, so the result does
            // not depend on the native buffer afterwards; a zero pointer yields null.
            return Marshal.PtrToStringAnsi(vStr);
        } //GetClassName()
        /// <summary>
        /// Replacement for up-casting with a C++ object of type
        /// this class.
        /// </summary>
        unsafe public new vtkEdgeTable NewInstance()
        {
            global::vtkEdgeTable* pReturn = global::vtkEdgeTableC.vtkEdgeTable_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // The pointer returned by the native factory entry point is wrapped in a new
            // vtkEdgeTable through the IntPtr constructor with false, the same way SafeDownCast
            // wraps its result.
            global::vtkEdgeTable * tReturn = global::vtkEdgeTableC.vtkEdgeTable_NewInstance_14(pReturn);
            global::System.IntPtr pTempReturn = (global::System.IntPtr)tReturn;
            return new vtkEdgeTable(pTempReturn, false);
        } //NewInstance()
        /// <summary>
        /// Dynamically cast a vtkObject to type vtkEdgeTable.
        /// Return null points if the cast fails.
        /// 
        /// </summary>
        unsafe public new static vtkEdgeTable SafeDownCast(vtkObject o)
        {
            // Two casts run in turn. The generic one only checks that o refers to a native VTK
            // object and throws ApplicationException when it does not, and the result of the
            // second, edge-table cast is wrapped as returned. A null o throws
            // NullReferenceException at GetNativePointer.
            global::vtkObject* oo = (global::vtkObject*)global::vtkObjectBaseC.vtkObjectBase_VTKDownCast(o.GetNativePointer());
            if (IntPtr.Zero == (IntPtr)oo)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkEdgeTable * temp;
            temp = global::vtkEdgeTableC.vtkEdgeTable_SafeDownCast(oo);
            global::System.IntPtr pTemp = (global::System.IntPtr)temp;
            return new vtkEdgeTable(pTemp, false);
        } //SafeDownCast()
        /// <summary>
        /// Initialize, InitTraversal and Reset take nothing and return nothing, so any effect they
        /// have is on the shared native object and is seen by every later call through this
        /// wrapper.
        /// </summary>
        unsafe public void Initialize()
        {
            global::vtkEdgeTable* pReturn = global::vtkEdgeTableC.vtkEdgeTable_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkEdgeTableC.vtkEdgeTable_Initialize(pReturn);
        } //Initialize()
        /// <summary>
        /// numPoints and storeAttributes go through unchanged and the native int comes back as is;
        /// the wrapper gives neither argument a meaning and does no range check of its own.
        /// </summary>
        unsafe public int InitEdgeInsertion(int numPoints, int storeAttributes)
        {
            global::vtkEdgeTable* pReturn = global::vtkEdgeTableC.vtkEdgeTable_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return global::vtkEdgeTableC.vtkEdgeTable_InitEdgeInsertion(pReturn, numPoints, storeAttributes);
        } //InitEdgeInsertion()
        /// <summary>
        /// The IntPtr is reinterpreted as an untyped native pointer and handed over as is; this
        /// wrapper neither copies nor frees what it points to, so that memory stays the caller's to
        /// manage.
        /// </summary>
        unsafe public void InsertEdge(int p1, int p2, System.IntPtr ptr)
        {
            global::vtkEdgeTable* pReturn = global::vtkEdgeTableC.vtkEdgeTable_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkEdgeTableC.vtkEdgeTable_InsertEdge_01(pReturn, p1, p2, (void*)ptr);
        } //InsertEdge()
        /// <summary>
        /// C# overload resolution picks this variant for an int third argument, the one above for
        /// an IntPtr and the one below for two arguments. Each calls its own native entry point,
        /// and only the two-argument form returns a value.
        /// </summary>
        unsafe public void InsertEdge(int p1, int p2, int attributeId)
        {
            global::vtkEdgeTable* pReturn = global::vtkEdgeTableC.vtkEdgeTable_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkEdgeTableC.vtkEdgeTable_InsertEdge_11(pReturn, p1, p2, attributeId);
        } //InsertEdge()
        unsafe public int InsertEdge(int p1, int p2)
        {
            global::vtkEdgeTable* pReturn = global::vtkEdgeTableC.vtkEdgeTable_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return global::vtkEdgeTableC.vtkEdgeTable_InsertEdge_21(pReturn, p1, p2);
        } //InsertEdge()
        /// <summary>
        /// The native int is returned with no interpretation here, so how a missing edge is
        /// reported is decided by the native side.
        /// </summary>
        unsafe public int IsEdge(int p1, int p2)
        {
            global::vtkEdgeTable* pReturn = global::vtkEdgeTableC.vtkEdgeTable_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return global::vtkEdgeTableC.vtkEdgeTable_IsEdge(pReturn, p1, p2);
        } //IsEdge()
        unsafe public int InitPointInsertion(vtkPoints newPts, int estSize)
        {
            // The argument is checked before this object. A null newPts throws
            // NullReferenceException here, and a pointer that is not a native VTK object raises
            // ApplicationException before m_instance is narrowed.
            IntPtr newPts_native = newPts.GetNativePointer();
            global::vtkPoints* newPts_Ptr = (global::vtkPoints*)global::vtkObjectBaseC.vtkObjectBase_VTKDownCast(newPts_native);
            if (IntPtr.Zero == (IntPtr)newPts_Ptr)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkEdgeTable* pReturn = global::vtkEdgeTableC.vtkEdgeTable_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            int temp;
            temp = global::vtkEdgeTableC.vtkEdgeTable_InitPointInsertion(pReturn, newPts_Ptr, estSize);
            return temp;
        } //InitPointInsertion()
        unsafe public void InitTraversal()
        {
            global::vtkEdgeTable* pReturn = global::vtkEdgeTableC.vtkEdgeTable_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkEdgeTableC.vtkEdgeTable_InitTraversal(pReturn);
        } //InitTraversal()
        unsafe public void Reset()
        {
            global::vtkEdgeTable* pReturn = global::vtkEdgeTableC.vtkEdgeTable_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkEdgeTableC.vtkEdgeTable_Reset(pReturn);
        } //Reset()
        #endregion
        #region Constructors & Destructors
        /// <summary>
        /// base(false) runs first, then the native factory creates the object and SetNativePointer
        /// installs it. The flag turns true only after both succeed, so an exception from either
        /// leaves it false and the finally block runs base.Dispose(true) before the exception
        /// propagates.
        /// </summary>
        unsafe public vtkEdgeTable() 
            :base(false)
        {
            bool ownsCppPointer = false;
            try
            {
                global::System.IntPtr vtkObjectPointer = (global::System.IntPtr)global::vtkEdgeTableC.vtkEdgeTable_New();
                SetNativePointer(vtkObjectPointer);
                ownsCppPointer = true;
            }
            finally
            {
                if ( !ownsCppPointer )
                {
                    // The C++ object already has been created, but something else went wrong and
                    // the constructor will throw an exception. So we have to release this object.
                    base.Dispose(true);
                }
            }
        }
        public vtkEdgeTable(bool donothing) : base(donothing)
        {
        }
        /// <summary>
        /// Wraps an existing native pointer instead of creating one; NewInstance and SafeDownCast
        /// both reach it with bConst set to false.
        /// </summary>
        public vtkEdgeTable(global::System.IntPtr native, bool bConst) : base(native, bConst)
        {
        }
        #endregion
    }
}
