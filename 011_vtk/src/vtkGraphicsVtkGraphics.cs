/*
 * Managed wrapper classes that each hold a pointer to a native filter object and forward calls to
 * it through static functions on Module1. Each non-static method that reaches native code reads
 * the inherited m_instance pointer and converts it through a class-specific Module1 function (cic,
 * cif, cii, cim, cip, cis, cjf, cji or cjo). If that conversion yields zero, the method throws
 * ApplicationException before any further native call. The parameterless constructors create the
 * native object through another Module1 function and store it with SetNativePointer, while
 * NewInstance and SafeDownCast wrap an already existing pointer through the (IntPtr, bool)
 * constructor with false as the second argument. The Dispose overrides do no work of their own and
 * pass their flag on to the base class.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;
    
    
    /*
    Class wrapper for vtkTransformFilter.
    */
    public class vtkTransformFilter : vtkPointSetAlgorithm
    {

        /// <summary>
        /// Returns the class name reported by the native object as a managed string. The stored
        /// pointer is converted through cic, and only a non-zero result reaches the qj call. The
        /// char pointer qj returns is copied by Marshal.PtrToStringAnsi into a new managed string,
        /// so the result does not depend on the native buffer once this method returns.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkTransformFilter* pRet;
            IntPtr pTmp;
            global::System.IntPtr m_InstanceRef;
            sbyte* retVal;
            // m_instance is read again on each call and the converted pointer is never cached, so
            // the cic conversion runs every time any of these methods is used.
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cic(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            // A zero conversion result counts as failure. The empty branch falls through on
            // success, and the else branch throws, so no native call is ever made with a zero
            // pointer.
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            retVal = global::Module1.qj(((global::vtkObjectBase*)(pRet)));
            pTmp = new IntPtr(retVal);
            // PtrToStringAnsi returns null for a zero pointer, so a zero from qj gives a null
            // string here rather than an exception.
            return Marshal.PtrToStringAnsi(pTmp);
        }
        
        /// <summary>
        /// Creates a second wrapper from the same native object. The stored pointer is converted
        /// through cic and checked, then passed to cid. Whatever pointer cid returns is wrapped in
        /// a new vtkTransformFilter through the (IntPtr, bool) constructor. The cid result itself
        /// is not checked for zero before wrapping.
        /// </summary>
        public unsafe vtkTransformFilter NewInstance()
        {
            global::vtkTransformFilter* pRet;
            System.IntPtr pTmp;
            global::vtkTransformFilter* retVal;
            global::System.IntPtr m_InstanceRef;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cic(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            retVal = global::Module1.cid(pRet);
            pTmp = new System.IntPtr(retVal);
            // Going through the (IntPtr, bool) constructor, rather than the parameterless one,
            // means the wrapper does not allocate a native object of its own. The pointer from cid
            // is the only one it refers to.
            vtkTransformFilter retObj = new global::vtk.vtkTransformFilter(pTmp, false);
            return retObj;
        }
        
        /// <summary>
        /// Static conversion of any vtkObject wrapper into a vtkTransformFilter wrapper. It works
        /// in two stages: py is applied to o's pointer and checked for zero, then cic is applied to
        /// that result. The returned object is a new managed wrapper, distinct from o, built around
        /// the pointer cic returned.
        /// </summary>
        public static unsafe vtkTransformFilter SafeDownCast(vtkObject o)
        {
            global::vtkObject* pRet;
            global::System.IntPtr pTmp;
            global::vtkTransformFilter* retVal;
            global::System.IntPtr m_InstanceRef;
            // Because the method is static, it reads the pointer through o.GetNativePointer()
            // instead of m_instance.
            m_InstanceRef = o.GetNativePointer();
            // If py yields zero, the same ApplicationException text is thrown as in the instance
            // methods, so a caller cannot tell from the message which stage failed.
            pRet = global::Module1.py(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // This is the same conversion the instance methods apply to m_instance. Its result is
            // handed to the constructor without a zero check of its own.
            retVal = global::Module1.cic(((global::vtkObjectBase*)(pRet)));
            pTmp = new System.IntPtr(retVal);
            vtkTransformFilter retObj = new global::vtk.vtkTransformFilter(pTmp, false);
            return retObj;
        }
        
        /// <summary>
        /// Runs base(false) first, then creates the native object through cie and stores it with
        /// SetNativePointer.
        /// </summary>
        public unsafe vtkTransformFilter() : 
                base(false)
        {
            // success becomes true only after SetNativePointer returns. If cie or SetNativePointer
            // throws, the finally block calls Dispose(true) to undo the partly built wrapper.
            // There is no catch, so the exception still reaches the caller after this cleanup.
            bool success = false;
            try
            {
                System.IntPtr localInstance;
                global::vtkTransformFilter* retVal;
                retVal = global::Module1.cie();
                localInstance = new System.IntPtr(retVal);
                this.SetNativePointer(localInstance);
                success = true;
            }
            finally
            {
                if ((success == false))
                {
                    // This is a virtual call, so it runs this class's Dispose override, which
                    // passes true on to the base class.
                    this.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Passes the flag straight to the base constructor. Nothing here creates a native object
        /// or sets a pointer.
        /// </summary>
        public vtkTransformFilter(bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps a native pointer that already exists instead of creating one. NewInstance and
        /// SafeDownCast both build their results through this constructor with bConst false, and
        /// the flag is passed unchanged to the base.
        /// </summary>
        public vtkTransformFilter(System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
        
        private void DestroyNative()
        {
        }
        
        /// <summary>
        /// Both branches pass the incoming flag unchanged to base.Dispose. When the flag is true,
        /// the call sits in a finally block, so it still runs even if code placed in the try block
        /// throws.
        /// </summary>
        protected override void Dispose(bool badClassDisposed)
        {
            if ((badClassDisposed == true))
            {
                try
                {
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
    }

    /*
    Class wrapper for vtkTransformPolyDataFilter.
    */
    public class vtkTransformPolyDataFilter : vtkPolyDataAlgorithm
    {

        /// <summary>
        /// Same pattern as the other GetClassName methods, but the conversion goes through cif. A
        /// zero result throws before qj is reached, and the text qj points at is copied into a
        /// managed string.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkTransformPolyDataFilter* pRet;
            IntPtr pTmp;
            global::System.IntPtr m_InstanceRef;
            sbyte* retVal;
            // Each call starts from the raw stored pointer. Nothing from an earlier call is
            // reused.
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cif(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            // Zero from cif stops the method here with an ApplicationException.
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            retVal = global::Module1.qj(((global::vtkObjectBase*)(pRet)));
            pTmp = new IntPtr(retVal);
            // A zero pointer from qj becomes a null string. Otherwise the native bytes are read up
            // to their terminating zero and copied.
            return Marshal.PtrToStringAnsi(pTmp);
        }
        
        /// <summary>
        /// Converts the stored pointer through cif, checks it, and passes it to cig. The pointer
        /// cig returns is wrapped without a zero check in a fresh vtkTransformPolyDataFilter.
        /// </summary>
        public unsafe vtkTransformPolyDataFilter NewInstance()
        {
            global::vtkTransformPolyDataFilter* pRet;
            System.IntPtr pTmp;
            global::vtkTransformPolyDataFilter* retVal;
            global::System.IntPtr m_InstanceRef;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cif(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            retVal = global::Module1.cig(pRet);
            pTmp = new System.IntPtr(retVal);
            // The (IntPtr, false) constructor only wraps the returned pointer. It does not call
            // cih, so no second native object is created by the wrapper.
            vtkTransformPolyDataFilter retObj = new global::vtk.vtkTransformPolyDataFilter(pTmp, false);
            return retObj;
        }
        
        /// <summary>
        /// Two-stage cast: py on o's pointer, a zero check that throws, then cif on that result.
        /// The pointer cif returns is wrapped in a new managed object whether or not it is zero.
        /// </summary>
        public static unsafe vtkTransformPolyDataFilter SafeDownCast(vtkObject o)
        {
            global::vtkObject* pRet;
            global::System.IntPtr pTmp;
            global::vtkTransformPolyDataFilter* retVal;
            global::System.IntPtr m_InstanceRef;
            // The input wrapper's pointer is read through its accessor because this static method
            // has no m_instance of its own.
            m_InstanceRef = o.GetNativePointer();
            pRet = global::Module1.py(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // cif is the same conversion the instance methods use, applied here to py's result.
            retVal = global::Module1.cif(((global::vtkObjectBase*)(pRet)));
            pTmp = new System.IntPtr(retVal);
            vtkTransformPolyDataFilter retObj = new global::vtk.vtkTransformPolyDataFilter(pTmp, false);
            return retObj;
        }
        
        /// <summary>
        /// The native object is made by cih and stored only after the base(false) constructor has
        /// finished.
        /// </summary>
        public unsafe vtkTransformPolyDataFilter() : 
                base(false)
        {
            // The flag is set as the last statement of the try block. Any exception before it
            // therefore leaves success false, so Dispose(true) runs in the finally block and the
            // exception then propagates.
            bool success = false;
            try
            {
                System.IntPtr localInstance;
                global::vtkTransformPolyDataFilter* retVal;
                retVal = global::Module1.cih();
                localInstance = new System.IntPtr(retVal);
                this.SetNativePointer(localInstance);
                success = true;
            }
            finally
            {
                if ((success == false))
                {
                    // The virtual call reaches the override below, which forwards true to the base
                    // class.
                    this.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Forwards the flag to vtkPolyDataAlgorithm unchanged. This constructor adds no allocation
        /// of its own.
        /// </summary>
        public vtkTransformPolyDataFilter(bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Used by NewInstance and SafeDownCast to wrap a pointer they already hold. bConst is
        /// handed to the base unchanged.
        /// </summary>
        public vtkTransformPolyDataFilter(System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
        
        private void DestroyNative()
        {
        }
        
        /// <summary>
        /// Forwards the flag to the base class in both cases. The true path calls the base from a
        /// finally block.
        /// </summary>
        protected override void Dispose(bool badClassDisposed)
        {
            if ((badClassDisposed == true))
            {
                try
                {
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
    }

    /*
    Class wrapper for vtkTransformTextureCoords.
    */
    public class vtkTransformTextureCoords : vtkDataSetAlgorithm
    {

        /// <summary>
        /// Converts the stored pointer through cii, throws on zero, and copies the text from qj
        /// into a managed string with PtrToStringAnsi.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkTransformTextureCoords* pRet;
            IntPtr pTmp;
            global::System.IntPtr m_InstanceRef;
            sbyte* retVal;
            // The pointer is converted on every call. No converted form is kept between calls.
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cii(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            // The non-zero test guards every later use of pRet in this method.
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            retVal = global::Module1.qj(((global::vtkObjectBase*)(pRet)));
            pTmp = new IntPtr(retVal);
            // If qj returns zero, the method returns null instead of throwing.
            return Marshal.PtrToStringAnsi(pTmp);
        }
        
        /// <summary>
        /// Converts and checks the stored pointer through cii, passes it to cij, and wraps the
        /// pointer cij returns in a new vtkTransformTextureCoords. The cij result is not tested for
        /// zero.
        /// </summary>
        public unsafe vtkTransformTextureCoords NewInstance()
        {
            global::vtkTransformTextureCoords* pRet;
            System.IntPtr pTmp;
            global::vtkTransformTextureCoords* retVal;
            global::System.IntPtr m_InstanceRef;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cii(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            retVal = global::Module1.cij(pRet);
            pTmp = new System.IntPtr(retVal);
            // The second argument is false, as in SafeDownCast. The parameterless constructor,
            // which would call cik, is not used.
            vtkTransformTextureCoords retObj = new global::vtk.vtkTransformTextureCoords(pTmp, false);
            return retObj;
        }
        
        /// <summary>
        /// py is applied to o's pointer and the result checked, then cii is applied and its result
        /// wrapped. Only the first stage can throw here.
        /// </summary>
        public static unsafe vtkTransformTextureCoords SafeDownCast(vtkObject o)
        {
            global::vtkObject* pRet;
            global::System.IntPtr pTmp;
            global::vtkTransformTextureCoords* retVal;
            global::System.IntPtr m_InstanceRef;
            // Reads the source wrapper's pointer, since this is a static method.
            m_InstanceRef = o.GetNativePointer();
            pRet = global::Module1.py(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The cii result goes to the constructor with no separate zero check.
            retVal = global::Module1.cii(((global::vtkObjectBase*)(pRet)));
            pTmp = new System.IntPtr(retVal);
            vtkTransformTextureCoords retObj = new global::vtk.vtkTransformTextureCoords(pTmp, false);
            return retObj;
        }

        /**
        * Add an additional translation to the R, S and T texture coordinates.
        */
        public unsafe void AddPosition(double deltaR, double deltaS, double deltaT)
        {
            // The three deltas reach cil unchanged and in R, S, T order, after the stored pointer
            // passes the cii check. For example, AddPosition(0.5, 0, 0) sends 0.5, 0 and 0 to cil.
            // The managed side does no range check on any of them.
            global::vtkTransformTextureCoords* pRet;
            global::System.IntPtr m_InstanceRef;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cii(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // This call is only reached after pRet has been found non-zero.
            global::Module1.cil(pRet, deltaR, deltaS, deltaT);
        }
        
        /// <summary>
        /// The native object comes from cik and is stored with SetNativePointer after the
        /// base(false) call.
        /// </summary>
        public unsafe vtkTransformTextureCoords() : 
                base(false)
        {
            // If cik or SetNativePointer throws, success stays false, the finally block disposes
            // the wrapper, and the exception continues to the caller.
            bool success = false;
            try
            {
                System.IntPtr localInstance;
                global::vtkTransformTextureCoords* retVal;
                retVal = global::Module1.cik();
                localInstance = new System.IntPtr(retVal);
                this.SetNativePointer(localInstance);
                success = true;
            }
            finally
            {
                if ((success == false))
                {
                    // This is the virtual Dispose, so the override in this class runs.
                    this.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// The flag goes straight to vtkDataSetAlgorithm. No native object is created here.
        /// </summary>
        public vtkTransformTextureCoords(bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps an existing pointer. Both NewInstance and SafeDownCast pass false for bConst.
        /// </summary>
        public vtkTransformTextureCoords(System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
        
        private void DestroyNative()
        {
        }
        
        /// <summary>
        /// The flag passes through to the base unchanged. The true case makes its base call from a
        /// finally block.
        /// </summary>
        protected override void Dispose(bool badClassDisposed)
        {
            if ((badClassDisposed == true))
            {
                try
                {
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
    }

    /*
    Class wrapper for vtkTriangleFilter.
    */
    public class vtkTriangleFilter : vtkPolyDataAlgorithm
    {

        /// <summary>
        /// Converts through cim, throws on zero, then copies the name text from qj into a managed
        /// string.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkTriangleFilter* pRet;
            IntPtr pTmp;
            global::System.IntPtr m_InstanceRef;
            sbyte* retVal;
            // The raw pointer is re-read and re-converted on each call.
            m_InstanceRef = this.m_instance;
            // Every method of this class that touches the native object converts through cim
            // before using it.
            pRet = global::Module1.cim(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            retVal = global::Module1.qj(((global::vtkObjectBase*)(pRet)));
            pTmp = new IntPtr(retVal);
            // A zero from qj becomes a null return value.
            return Marshal.PtrToStringAnsi(pTmp);
        }
        
        /// <summary>
        /// Converts and checks through cim, then hands the pointer to cin. The pointer cin returns
        /// is wrapped unchecked in a new vtkTriangleFilter.
        /// </summary>
        public unsafe vtkTriangleFilter NewInstance()
        {
            global::vtkTriangleFilter* pRet;
            System.IntPtr pTmp;
            global::vtkTriangleFilter* retVal;
            global::System.IntPtr m_InstanceRef;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cim(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            retVal = global::Module1.cin(pRet);
            pTmp = new System.IntPtr(retVal);
            // Wrapping through the (IntPtr, false) constructor avoids the cio allocation that the
            // parameterless constructor would perform.
            vtkTriangleFilter retObj = new global::vtk.vtkTriangleFilter(pTmp, false);
            return retObj;
        }
        
        /// <summary>
        /// Cast in two stages: py on o's pointer with a zero check that throws, then cim, whose
        /// result is wrapped without a check.
        /// </summary>
        public static unsafe vtkTriangleFilter SafeDownCast(vtkObject o)
        {
            global::vtkObject* pRet;
            global::System.IntPtr pTmp;
            global::vtkTriangleFilter* retVal;
            global::System.IntPtr m_InstanceRef;
            // Static, so the pointer comes from the argument's accessor.
            m_InstanceRef = o.GetNativePointer();
            pRet = global::Module1.py(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // This result is not compared with zero before it is wrapped.
            retVal = global::Module1.cim(((global::vtkObjectBase*)(pRet)));
            pTmp = new System.IntPtr(retVal);
            vtkTriangleFilter retObj = new global::vtk.vtkTriangleFilter(pTmp, false);
            return retObj;
        }
        
        /// <summary>
        /// base(false) runs first, then cio creates the native object and SetNativePointer stores
        /// it.
        /// </summary>
        public unsafe vtkTriangleFilter() : 
                base(false)
        {
            // The finally block disposes the wrapper only when an exception left success false.
            // The exception itself still propagates.
            bool success = false;
            try
            {
                System.IntPtr localInstance;
                global::vtkTriangleFilter* retVal;
                retVal = global::Module1.cio();
                localInstance = new System.IntPtr(retVal);
                this.SetNativePointer(localInstance);
                success = true;
            }
            finally
            {
                if ((success == false))
                {
                    // This dispatches to the override in this class.
                    this.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Passes the flag to vtkPolyDataAlgorithm and does nothing else.
        /// </summary>
        public vtkTriangleFilter(bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps a pointer that already exists. NewInstance and SafeDownCast pass false for bConst.
        /// </summary>
        public vtkTriangleFilter(System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
        
        private void DestroyNative()
        {
        }
        
        /// <summary>
        /// Both paths forward the same flag to the base. The true path makes its call from a
        /// finally block.
        /// </summary>
        protected override void Dispose(bool badClassDisposed)
        {
            if ((badClassDisposed == true))
            {
                try
                {
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
    }

    /*
    Class wrapper for vtkTriangularTCoords.
    */
    public class vtkTriangularTCoords : vtkPolyDataAlgorithm
    {

        /// <summary>
        /// Converts the stored pointer through cip, throws if that is zero, then returns a managed
        /// copy of the text qj points at.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkTriangularTCoords* pRet;
            IntPtr pTmp;
            global::System.IntPtr m_InstanceRef;
            sbyte* retVal;
            // The converted pointer is not cached, so each call redoes the conversion.
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cip(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            // Zero from cip stops the method before qj is called.
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            retVal = global::Module1.qj(((global::vtkObjectBase*)(pRet)));
            pTmp = new IntPtr(retVal);
            // A zero pointer from qj comes back as null.
            return Marshal.PtrToStringAnsi(pTmp);
        }
        
        /// <summary>
        /// Converts and checks through cip, passes the result to ciq, and wraps the pointer ciq
        /// returns, without a zero check, in a new vtkTriangularTCoords.
        /// </summary>
        public unsafe vtkTriangularTCoords NewInstance()
        {
            global::vtkTriangularTCoords* pRet;
            System.IntPtr pTmp;
            global::vtkTriangularTCoords* retVal;
            global::System.IntPtr m_InstanceRef;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cip(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            retVal = global::Module1.ciq(pRet);
            pTmp = new System.IntPtr(retVal);
            // The new wrapper takes ciq's pointer through the (IntPtr, false) constructor, so cir
            // is not called.
            vtkTriangularTCoords retObj = new global::vtk.vtkTriangularTCoords(pTmp, false);
            return retObj;
        }
        
        /// <summary>
        /// py on o's pointer, a zero check that throws, then cip on that result. cip's output is
        /// wrapped in a new object, which is not o itself.
        /// </summary>
        public static unsafe vtkTriangularTCoords SafeDownCast(vtkObject o)
        {
            global::vtkObject* pRet;
            global::System.IntPtr pTmp;
            global::vtkTriangularTCoords* retVal;
            global::System.IntPtr m_InstanceRef;
            // The pointer is read from the argument, since there is no instance here.
            m_InstanceRef = o.GetNativePointer();
            pRet = global::Module1.py(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // No separate zero test is made on this result.
            retVal = global::Module1.cip(((global::vtkObjectBase*)(pRet)));
            pTmp = new System.IntPtr(retVal);
            vtkTriangularTCoords retObj = new global::vtk.vtkTriangularTCoords(pTmp, false);
            return retObj;
        }
        
        /// <summary>
        /// After base(false), cir creates the native object and SetNativePointer stores it.
        /// </summary>
        public unsafe vtkTriangularTCoords() : 
                base(false)
        {
            // Cleanup in the finally block runs only when success is still false, meaning cir or
            // SetNativePointer threw. The exception then continues to the caller.
            bool success = false;
            try
            {
                System.IntPtr localInstance;
                global::vtkTriangularTCoords* retVal;
                retVal = global::Module1.cir();
                localInstance = new System.IntPtr(retVal);
                this.SetNativePointer(localInstance);
                success = true;
            }
            finally
            {
                if ((success == false))
                {
                    // Dispatches to this class's Dispose override.
                    this.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Passes straight through to vtkPolyDataAlgorithm with no allocation.
        /// </summary>
        public vtkTriangularTCoords(bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Used to wrap an existing pointer, with bConst passed to the base unchanged.
        /// </summary>
        public vtkTriangularTCoords(System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
        
        private void DestroyNative()
        {
        }
        
        /// <summary>
        /// Forwards the flag to the base in either branch. The true branch calls from a finally
        /// block.
        /// </summary>
        protected override void Dispose(bool badClassDisposed)
        {
            if ((badClassDisposed == true))
            {
                try
                {
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
    }

    /*
    Class wrapper for vtkTubeFilter.
    */
    public class vtkTubeFilter : vtkPolyDataAlgorithm
    {

        /// <summary>
        /// Converts through cis, throws on zero, and copies qj's text into a managed string.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkTubeFilter* pRet;
            IntPtr pTmp;
            global::System.IntPtr m_InstanceRef;
            sbyte* retVal;
            // Each method of this class starts again from the raw m_instance pointer.
            m_InstanceRef = this.m_instance;
            // cis is the conversion every method of this class applies before touching the native
            // object, including the setters and string getters below.
            pRet = global::Module1.cis(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            retVal = global::Module1.qj(((global::vtkObjectBase*)(pRet)));
            pTmp = new IntPtr(retVal);
            // A zero pointer from qj yields null.
            return Marshal.PtrToStringAnsi(pTmp);
        }
        
        /// <summary>
        /// Converts and checks through cis, passes the result to cit, and wraps the pointer cit
        /// returns unchecked in a new vtkTubeFilter.
        /// </summary>
        public unsafe vtkTubeFilter NewInstance()
        {
            global::vtkTubeFilter* pRet;
            System.IntPtr pTmp;
            global::vtkTubeFilter* retVal;
            global::System.IntPtr m_InstanceRef;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cis(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            retVal = global::Module1.cit(pRet);
            pTmp = new System.IntPtr(retVal);
            // The (IntPtr, false) constructor wraps the pointer without running cjc.
            vtkTubeFilter retObj = new global::vtk.vtkTubeFilter(pTmp, false);
            return retObj;
        }
        
        /// <summary>
        /// Two-stage cast: py on o's pointer, checked for zero, then cis, whose result is wrapped
        /// unchecked.
        /// </summary>
        public static unsafe vtkTubeFilter SafeDownCast(vtkObject o)
        {
            global::vtkObject* pRet;
            global::System.IntPtr pTmp;
            global::vtkTubeFilter* retVal;
            global::System.IntPtr m_InstanceRef;
            // Static method, so the argument supplies the pointer.
            m_InstanceRef = o.GetNativePointer();
            pRet = global::Module1.py(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // This result goes to the constructor without a separate zero check.
            retVal = global::Module1.cis(((global::vtkObjectBase*)(pRet)));
            pTmp = new System.IntPtr(retVal);
            vtkTubeFilter retObj = new global::vtk.vtkTubeFilter(pTmp, false);
            return retObj;
        }

        /// <summary>
        /// Each of the four SetVaryRadiusTo methods differs only in which Module1 function it
        /// calls, here ciu. None takes an argument, so choosing a mode is a single call after the
        /// cis check.
        /// </summary>
        public unsafe void SetVaryRadiusToVaryRadiusOff()
        {
            global::vtkTubeFilter* pRet;
            global::System.IntPtr m_InstanceRef;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cis(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Reached only when the cis conversion was non-zero.
            global::Module1.ciu(pRet);
        }

        /// <summary>
        /// Same shape as the method above, but it calls civ.
        /// </summary>
        public unsafe void SetVaryRadiusToVaryRadiusByScalar()
        {
            global::vtkTubeFilter* pRet;
            global::System.IntPtr m_InstanceRef;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cis(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The mode is chosen by which function is called, not by a value passed in.
            global::Module1.civ(pRet);
        }

        /// <summary>
        /// Same pattern, calling ciw after the cis check.
        /// </summary>
        public unsafe void SetVaryRadiusToVaryRadiusByVector()
        {
            global::vtkTubeFilter* pRet;
            global::System.IntPtr m_InstanceRef;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cis(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Takes no arguments other than the converted pointer.
            global::Module1.ciw(pRet);
        }

        /// <summary>
        /// Same pattern, calling cix after the cis check.
        /// </summary>
        public unsafe void SetVaryRadiusToVaryRadiusByAbsoluteScalar()
        {
            global::vtkTubeFilter* pRet;
            global::System.IntPtr m_InstanceRef;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cis(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Reached only once pRet is known to be non-zero.
            global::Module1.cix(pRet);
        }
        
        /// <summary>
        /// Reads the vary-radius setting back as text through cjd. The wrapper keeps no managed
        /// copy of the mode chosen by the setters above, so the text comes from the native side on
        /// each call.
        /// </summary>
        public unsafe string GetVaryRadiusAsString()
        {
            global::vtkTubeFilter* pRet;
            IntPtr pTmp;
            global::System.IntPtr m_InstanceRef;
            sbyte* retVal;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cis(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // cjd's returned char pointer is copied, not kept, by the conversion below.
            retVal = global::Module1.cjd(pRet);
            pTmp = new IntPtr(retVal);
            // Returns null if cjd returned zero.
            return Marshal.PtrToStringAnsi(pTmp);
        }

        /// <summary>
        /// Each of the four SetGenerateTCoordsTo methods calls its own Module1 function with no
        /// argument, here ciy.
        /// </summary>
        public unsafe void SetGenerateTCoordsToOff()
        {
            global::vtkTubeFilter* pRet;
            global::System.IntPtr m_InstanceRef;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cis(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Runs only after the zero check on pRet has passed.
            global::Module1.ciy(pRet);
        }

        /// <summary>
        /// Same pattern, calling ciz.
        /// </summary>
        public unsafe void SetGenerateTCoordsToNormalizedLength()
        {
            global::vtkTubeFilter* pRet;
            global::System.IntPtr m_InstanceRef;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cis(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The choice is made by which function is called. Nothing else is passed.
            global::Module1.ciz(pRet);
        }

        /// <summary>
        /// Same pattern, calling cja.
        /// </summary>
        public unsafe void SetGenerateTCoordsToUseLength()
        {
            global::vtkTubeFilter* pRet;
            global::System.IntPtr m_InstanceRef;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cis(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Reached only with a non-zero pRet.
            global::Module1.cja(pRet);
        }

        /// <summary>
        /// Same pattern, calling cjb.
        /// </summary>
        public unsafe void SetGenerateTCoordsToUseScalars()
        {
            global::vtkTubeFilter* pRet;
            global::System.IntPtr m_InstanceRef;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cis(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The only argument is the converted pointer.
            global::Module1.cjb(pRet);
        }
        
        /// <summary>
        /// Reads the texture-coordinate setting back as text through cje, converted on each call.
        /// </summary>
        public unsafe string GetGenerateTCoordsAsString()
        {
            global::vtkTubeFilter* pRet;
            IntPtr pTmp;
            global::System.IntPtr m_InstanceRef;
            sbyte* retVal;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cis(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The returned char pointer is copied into a managed string, not kept.
            retVal = global::Module1.cje(pRet);
            pTmp = new IntPtr(retVal);
            // A zero from cje becomes a null return value.
            return Marshal.PtrToStringAnsi(pTmp);
        }

        /// <summary>
        /// After base(false), cjc creates the native object and SetNativePointer stores it.
        /// </summary>
        public unsafe vtkTubeFilter() : 
                base(false)
        {
            // If cjc or SetNativePointer throws, success stays false, the finally block disposes
            // the wrapper, and the exception continues to the caller.
            bool success = false;
            try
            {
                System.IntPtr localInstance;
                global::vtkTubeFilter* retVal;
                retVal = global::Module1.cjc();
                localInstance = new System.IntPtr(retVal);
                this.SetNativePointer(localInstance);
                success = true;
            }
            finally
            {
                if ((success == false))
                {
                    // This is a virtual call into this class's override.
                    this.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// The flag goes to vtkPolyDataAlgorithm. No native object is created here.
        /// </summary>
        public vtkTubeFilter(bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps an existing pointer, with bConst handed on unchanged.
        /// </summary>
        public vtkTubeFilter(System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
        
        private void DestroyNative()
        {
        }
        
        /// <summary>
        /// Passes the flag to the base unchanged. The true path calls from a finally block.
        /// </summary>
        protected override void Dispose(bool badClassDisposed)
        {
            if ((badClassDisposed == true))
            {
                try
                {
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
    }

    /*
    Class wrapper for vtkUncertaintyTubeFilter.
    */
    public class vtkUncertaintyTubeFilter : vtkPolyDataAlgorithm
    {

        /// <summary>
        /// Converts through cjf, throws on zero, and returns a managed copy of the text from qj.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkUncertaintyTubeFilter* pRet;
            IntPtr pTmp;
            global::System.IntPtr m_InstanceRef;
            sbyte* retVal;
            // The raw pointer is read and converted again on every call.
            m_InstanceRef = this.m_instance;
            // cjf is the conversion each method of this class applies to the native pointer.
            pRet = global::Module1.cjf(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            retVal = global::Module1.qj(((global::vtkObjectBase*)(pRet)));
            pTmp = new IntPtr(retVal);
            // Null is returned if qj returned zero.
            return Marshal.PtrToStringAnsi(pTmp);
        }

        /// <summary>
        /// Converts and checks through cjf, passes the result to cjg, and wraps the pointer cjg
        /// returns, which is not checked for zero, in a new vtkUncertaintyTubeFilter.
        /// </summary>
        public unsafe vtkUncertaintyTubeFilter NewInstance()
        {
            global::vtkUncertaintyTubeFilter* pRet;
            System.IntPtr pTmp;
            global::vtkUncertaintyTubeFilter* retVal;
            global::System.IntPtr m_InstanceRef;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cjf(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            retVal = global::Module1.cjg(pRet);
            pTmp = new System.IntPtr(retVal);
            // Passing false through the (IntPtr, bool) constructor means cjh is not called for
            // this wrapper.
            vtkUncertaintyTubeFilter retObj = new global::vtk.vtkUncertaintyTubeFilter(pTmp, false);
            return retObj;
        }

        /// <summary>
        /// py on o's pointer with a zero check that throws, then cjf, whose output is wrapped
        /// without its own check.
        /// </summary>
        public static unsafe vtkUncertaintyTubeFilter SafeDownCast(vtkObject o)
        {
            global::vtkObject* pRet;
            global::System.IntPtr pTmp;
            global::vtkUncertaintyTubeFilter* retVal;
            global::System.IntPtr m_InstanceRef;
            // Static method, so the pointer is read from the argument.
            m_InstanceRef = o.GetNativePointer();
            pRet = global::Module1.py(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // This result is not compared with zero.
            retVal = global::Module1.cjf(((global::vtkObjectBase*)(pRet)));
            pTmp = new System.IntPtr(retVal);
            vtkUncertaintyTubeFilter retObj = new global::vtk.vtkUncertaintyTubeFilter(pTmp, false);
            return retObj;
        }

        /// <summary>
        /// The native object comes from cjh and is stored after the base(false) constructor has
        /// completed.
        /// </summary>
        public unsafe vtkUncertaintyTubeFilter() : 
                base(false)
        {
            // The cleanup in the finally block only runs when success is still false. The
            // exception is not swallowed.
            bool success = false;
            try
            {
                System.IntPtr localInstance;
                global::vtkUncertaintyTubeFilter* retVal;
                retVal = global::Module1.cjh();
                localInstance = new System.IntPtr(retVal);
                this.SetNativePointer(localInstance);
                success = true;
            }
            finally
            {
                if ((success == false))
                {
                    // Calls this class's override through virtual dispatch.
                    this.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Forwards the flag to vtkPolyDataAlgorithm and allocates nothing.
        /// </summary>
        public vtkUncertaintyTubeFilter(bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps a pointer that already exists. NewInstance and SafeDownCast pass false for bConst.
        /// </summary>
        public vtkUncertaintyTubeFilter(System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
        
        private void DestroyNative()
        {
        }
        
        /// <summary>
        /// The flag reaches the base unchanged. The true branch makes its call from a finally
        /// block.
        /// </summary>
        protected override void Dispose(bool badClassDisposed)
        {
            if ((badClassDisposed == true))
            {
                try
                {
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
    }
    
    /*
    Class wrapper for vtkUnstructuredGridGeometryFilter.
    */
    public class vtkUnstructuredGridGeometryFilter : vtkUnstructuredGridAlgorithm
    {

        /// <summary>
        /// Converts through cji, throws on zero, then copies the name text from qj into a managed
        /// string.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkUnstructuredGridGeometryFilter* pRet;
            IntPtr pTmp;
            global::System.IntPtr m_InstanceRef;
            sbyte* retVal;
            // No converted pointer is kept, so each call converts again.
            m_InstanceRef = this.m_instance;
            // cji is the conversion shared by every method of this class that touches native code.
            pRet = global::Module1.cji(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            retVal = global::Module1.qj(((global::vtkObjectBase*)(pRet)));
            pTmp = new IntPtr(retVal);
            // A zero from qj comes back as null.
            return Marshal.PtrToStringAnsi(pTmp);
        }
        
        /// <summary>
        /// Converts and checks through cji, passes the result to cjj, and wraps the pointer cjj
        /// returns unchecked in a new vtkUnstructuredGridGeometryFilter.
        /// </summary>
        public unsafe vtkUnstructuredGridGeometryFilter NewInstance()
        {
            global::vtkUnstructuredGridGeometryFilter* pRet;
            System.IntPtr pTmp;
            global::vtkUnstructuredGridGeometryFilter* retVal;
            global::System.IntPtr m_InstanceRef;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cji(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            retVal = global::Module1.cjj(pRet);
            pTmp = new System.IntPtr(retVal);
            // The (IntPtr, false) constructor wraps the pointer without calling cjk.
            vtkUnstructuredGridGeometryFilter retObj = new global::vtk.vtkUnstructuredGridGeometryFilter(pTmp, false);
            return retObj;
        }
        
        /// <summary>
        /// Two-stage cast: py on o's pointer with a zero check that throws, then cji, whose result
        /// is wrapped unchecked.
        /// </summary>
        public static unsafe vtkUnstructuredGridGeometryFilter SafeDownCast(vtkObject o)
        {
            global::vtkObject* pRet;
            global::System.IntPtr pTmp;
            global::vtkUnstructuredGridGeometryFilter* retVal;
            global::System.IntPtr m_InstanceRef;
            // Static, so the pointer comes from the argument's accessor.
            m_InstanceRef = o.GetNativePointer();
            pRet = global::Module1.py(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // This result goes to the constructor without a zero check.
            retVal = global::Module1.cji(((global::vtkObjectBase*)(pRet)));
            pTmp = new System.IntPtr(retVal);
            vtkUnstructuredGridGeometryFilter retObj = new global::vtk.vtkUnstructuredGridGeometryFilter(pTmp, false);
            return retObj;
        }
        
        /**
        * Specify a (xmin,xmax, ymin,ymax, zmin,zmax) bounding box to clip data.
        */
        public unsafe void SetExtent(double xMin, double xMax, double yMin, double yMax, double zMin, double zMax)
        {
            // The six bounds are forwarded to cjl unchanged and in interleaved min/max order per
            // axis, not all minimums first. For a box from (0,0,0) to (1,2,3), the call is
            // SetExtent(0, 1, 0, 2, 0, 3). No ordering or range check is made on the managed side.
            global::vtkUnstructuredGridGeometryFilter* pRet;
            global::System.IntPtr m_InstanceRef;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cji(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Only reached once the cji conversion of the stored pointer is non-zero.
            global::Module1.cjl(pRet, xMin, xMax, yMin, yMax, zMin, zMax);
        }
        
        /// <summary>
        /// Both pointers are converted and checked before cjm is called. The locator's pointer goes
        /// through ua first, so a zero there throws before this object's own pointer is converted.
        /// </summary>
        public unsafe void SetLocator(vtkPointLocator locator)
        {
            global::vtkUnstructuredGridGeometryFilter* pRet;
            global::vtkPointLocator* tmp0;
            IntPtr pTmp;
            global::System.IntPtr m_InstanceRef;
            // The locator's native pointer is read through its accessor, since it belongs to a
            // different wrapper.
            pTmp = locator.GetNativePointer();
            tmp0 = global::Module1.ua(((global::vtkObjectBase*)(pTmp.ToPointer())));
            // A zero from ua stops the method with the same ApplicationException text used for
            // this object's own conversion.
            if ((0 != ((int)(tmp0))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // This object's conversion through cji comes second, after the locator has passed its
            // check.
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cji(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }

            // cjm receives the converted pointers of this object and of the locator, in that
            // order.
            global::Module1.cjm(pRet, tmp0);

        }
        
        /// <summary>
        /// Converts and checks through cji, then calls cjn with no further arguments.
        /// </summary>
        public unsafe void CreateDefaultLocator()
        {
            global::vtkUnstructuredGridGeometryFilter* pRet;
            global::System.IntPtr m_InstanceRef;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cji(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Runs only when pRet is non-zero.
            global::Module1.cjn(pRet);
        }

        /// <summary>
        /// After base(false), cjk creates the native object and SetNativePointer stores it.
        /// </summary>
        public unsafe vtkUnstructuredGridGeometryFilter() : 
                base(false)
        {
            // success is set last. If either call before it throws, the finally block disposes the
            // wrapper and the exception then propagates.
            bool success = false;
            try
            {
                System.IntPtr localInstance;
                global::vtkUnstructuredGridGeometryFilter* retVal;
                retVal = global::Module1.cjk();
                localInstance = new System.IntPtr(retVal);
                this.SetNativePointer(localInstance);
                success = true;
            }
            finally
            {
                if ((success == false))
                {
                    // This dispatches to the override in this class.
                    this.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Passes the flag to vtkUnstructuredGridAlgorithm with no allocation.
        /// </summary>
        public vtkUnstructuredGridGeometryFilter(bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps an existing pointer. NewInstance and SafeDownCast use this constructor with false.
        /// </summary>
        public vtkUnstructuredGridGeometryFilter(System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
        
        private void DestroyNative()
        {
        }
        
        /// <summary>
        /// Passes the same flag to the base in both branches. The true branch calls from a finally
        /// block.
        /// </summary>
        protected override void Dispose(bool badClassDisposed)
        {
            if ((badClassDisposed == true))
            {
                try
                {
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
    }

    /*
    Class wrapper for vtkVectorDot.
    */
    public class vtkVectorDot : vtkDataSetAlgorithm
    {

        /// <summary>
        /// Converts through cjo, throws on zero, and copies the text from qj into a new managed
        /// string.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkVectorDot* pRet;
            IntPtr pTmp;
            global::System.IntPtr m_InstanceRef;
            sbyte* retVal;
            // The raw pointer is re-read on each call and never cached.
            m_InstanceRef = this.m_instance;
            // cjo is the conversion every native-calling method of this class uses.
            pRet = global::Module1.cjo(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            retVal = global::Module1.qj(((global::vtkObjectBase*)(pRet)));
            pTmp = new IntPtr(retVal);
            // If qj returns zero, this returns null.
            return Marshal.PtrToStringAnsi(pTmp);
        }
        
        /// <summary>
        /// Converts and checks through cjo, passes the result to cjp, and wraps the pointer cjp
        /// returns unchecked in a new vtkVectorDot.
        /// </summary>
        public unsafe vtkVectorDot NewInstance()
        {
            global::vtkVectorDot* pRet;
            System.IntPtr pTmp;
            global::vtkVectorDot* retVal;
            global::System.IntPtr m_InstanceRef;
            m_InstanceRef = this.m_instance;
            pRet = global::Module1.cjo(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            retVal = global::Module1.cjp(pRet);
            pTmp = new System.IntPtr(retVal);
            // The wrapper is built with the (IntPtr, false) constructor, so cjr is not run for it.
            vtkVectorDot retObj = new global::vtk.vtkVectorDot(pTmp, false);
            return retObj;
        }
        
        /// <summary>
        /// py on o's pointer with a zero check that throws, then cjo, whose output becomes a new
        /// wrapper without a separate check.
        /// </summary>
        public static unsafe vtkVectorDot SafeDownCast(vtkObject o)
        {
            global::vtkObject* pRet;
            global::System.IntPtr pTmp;
            global::vtkVectorDot* retVal;
            global::System.IntPtr m_InstanceRef;
            // The pointer comes from the argument, since this method is static.
            m_InstanceRef = o.GetNativePointer();
            pRet = global::Module1.py(((global::vtkObjectBase*)(m_InstanceRef.ToPointer())));
            if ((0 != ((int)(pRet))))
            {
            }
            else
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // No zero comparison is made on this result.
            retVal = global::Module1.cjo(((global::vtkObjectBase*)(pRet)));
            pTmp = new System.IntPtr(retVal);
            vtkVectorDot retObj = new global::vtk.vtkVectorDot(pTmp, false);
            return retObj;
        }

        /// <summary>
        /// base(false) runs first, then cjr creates the native object and SetNativePointer stores
        /// it.
        /// </summary>
        public unsafe vtkVectorDot() : 
                base(false)
        {
            // A failure before success is set triggers Dispose(true) in the finally block, and the
            // exception still reaches the caller.
            bool success = false;
            try
            {
                System.IntPtr localInstance;
                global::vtkVectorDot* retVal;
                retVal = global::Module1.cjr();
                localInstance = new System.IntPtr(retVal);
                this.SetNativePointer(localInstance);
                success = true;
            }
            finally
            {
                if ((success == false))
                {
                    // Virtual dispatch runs this class's override.
                    this.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Forwards the flag to vtkDataSetAlgorithm and creates nothing.
        /// </summary>
        public vtkVectorDot(bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps an existing pointer, handing bConst on unchanged.
        /// </summary>
        public vtkVectorDot(System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
        
        private void DestroyNative()
        {
        }
        
        /// <summary>
        /// Forwards the flag to the base unchanged. The true path calls from a finally block.
        /// </summary>
        protected override void Dispose(bool badClassDisposed)
        {
            if ((badClassDisposed == true))
            {
                try
                {
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
    }
}
