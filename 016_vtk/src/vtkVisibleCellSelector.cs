/*
 * Drives a native selector from managed code. The shown calls set a screen area and render-pass
 * flags, run Select, and then read back selected ids, selected vertices and the prop for an id.
 * Each method casts m_instance via Module1.bhu and throws ApplicationException on a null result.
 * It checks and converts any managed argument first, then forwards to exactly one native call. The
 * getters return nothing and fill objects the caller supplies (vtkSelection or vtkIdTypeArray), so
 * the caller must create those beforehand. The wrapper enforces no call order; any required
 * sequence is the native object's concern.
 */
namespace vtk
{
    public class vtkVisibleCellSelector : vtkObject
    {
        public unsafe string GetClassName()
        {
            global::vtkVisibleCellSelector* arg0;
            System.IntPtr ptr0;
            sbyte* sbytePtr0;
            System.IntPtr arg0_tmp = this.m_instance;
            // bhu is the cast used for this selector in every member. Failing it stops the method
            // before any native call.
            arg0 = Module1.bhu(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbytePtr0 = Module1.om(((global::vtkObjectBase*) arg0));
            ptr0 = new System.IntPtr(((void*) sbytePtr0));
            // The text is copied into a managed string immediately, so it stays valid
            // independently of the native object.
            System.String tempReturn0 = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ptr0);
            return tempReturn0;
        }
        
        public unsafe vtkVisibleCellSelector NewInstance()
        {
            global::vtkVisibleCellSelector* arg0;
            System.IntPtr ptr0;
            global::vtkVisibleCellSelector* tempReturn0;
            System.IntPtr tempptrReturn0;
            System.IntPtr arg0_tmp = this.m_instance;
            arg0 = Module1.bhu(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn0 = Module1.bhv(((global::vtkVisibleCellSelector*) arg0));
            ptr0 = new System.IntPtr(((void*) tempReturn0));
            tempptrReturn0 = ptr0;
            // A new managed wrapper is made on each call, so two calls never return the same
            // managed object.
            vtkVisibleCellSelector tempvalueReturn0 = new vtkVisibleCellSelector(tempptrReturn0, false);
            return tempvalueReturn0;
        }
        
        public static unsafe vtkVisibleCellSelector SafeDownCast(vtkObject o)
        {
            global::vtkObject* arg0;
            System.IntPtr ptr0;
            global::vtkVisibleCellSelector* tempReturn0;
            System.IntPtr tempptrReturn0;
            System.IntPtr arg0_tmp = ((vtkObjectBase) o).GetNativePointer();
            // The general object cast is checked first. The narrower cast to the selector follows,
            // and its result is wrapped directly.
            arg0 = Module1.pp(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn0 = Module1.bhu(((global::vtkObjectBase*) arg0));
            ptr0 = new System.IntPtr(((void*) tempReturn0));
            tempptrReturn0 = ptr0;
            vtkVisibleCellSelector tempvalueReturn0 = new vtkVisibleCellSelector(tempptrReturn0, false);
            return tempvalueReturn0;
        }
        
        public unsafe void SetArea(uint x0, uint y0, uint x1, uint y1)
        {
            global::vtkVisibleCellSelector* arg0;
            System.IntPtr arg0_tmp = this.m_instance;
            arg0 = Module1.bhu(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The four coordinates go through as unsigned values with no check that x0 <= x1 or y0
            // <= y1. For example, SetArea(10, 20, 5, 8) reaches native code with those values in
            // that order.
            Module1.bhy(((global::vtkVisibleCellSelector*) arg0), ((uint) x0), ((uint) y0), ((uint) x1), ((uint) y1));
        }
        
        public unsafe void SetRenderPasses(int DoProcessor, int DoActor, int DoCellIdHi, int DoCellIdMid, int DoCellIdLo, int DoVertexId)
        {
            global::vtkVisibleCellSelector* arg0;
            System.IntPtr arg0_tmp = this.m_instance;
            arg0 = Module1.bhu(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Six int flags are forwarded by position: DoProcessor, DoActor, DoCellIdHi,
            // DoCellIdMid, DoCellIdLo, DoVertexId. All share one type, so swapping two arguments
            // at a call site still compiles.
            Module1.bia(((global::vtkVisibleCellSelector*) arg0), ((int) DoProcessor), ((int) DoActor), ((int) DoCellIdHi), ((int) DoCellIdMid), ((int) DoCellIdLo), ((int) DoVertexId));
        }
        
        public unsafe void Select()
        {
            global::vtkVisibleCellSelector* arg0;
            System.IntPtr arg0_tmp = this.m_instance;
            arg0 = Module1.bhu(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Takes no arguments and returns nothing; the outcome stays inside the native object
            // until one of the getters below reads it.
            Module1.bib(((global::vtkVisibleCellSelector*) arg0));
        }
        
        public unsafe void GetSelectedIds(vtkSelection ToCopyInto)
        {
            global::vtkVisibleCellSelector* arg0;
            global::vtkSelection* arg1;
            System.IntPtr arg1_tmp;
            System.IntPtr arg0_tmp;
            arg1_tmp = ((vtkObjectBase) ToCopyInto).GetNativePointer();
            // bhw is the vtkSelection cast, and the overload below uses ahe for vtkIdTypeArray.
            // Both end in Module1.bic, and C# picks the matching bic overload from the static
            // pointer type.
            arg1 = Module1.bhw(((global::vtkObjectBase*) arg1_tmp.ToPointer()));
            if (!((arg1 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            arg0_tmp = this.m_instance;
            arg0 = Module1.bhu(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The caller's container is filled by native code; no new managed object is created or
            // returned.
            Module1.bic(((global::vtkVisibleCellSelector*) arg0), ((global::vtkSelection*) arg1));
        }
        
        public unsafe void GetSelectedIds(vtkIdTypeArray ToCopyInto)
        {
            global::vtkVisibleCellSelector* arg0;
            global::vtkIdTypeArray* arg1;
            System.IntPtr arg1_tmp;
            System.IntPtr arg0_tmp;
            arg1_tmp = ((vtkObjectBase) ToCopyInto).GetNativePointer();
            // The array argument is converted and checked before this selector's own pointer, so
            // an argument of the wrong type raises the exception first.
            arg1 = Module1.ahe(((global::vtkObjectBase*) arg1_tmp.ToPointer()));
            if (!((arg1 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            arg0_tmp = this.m_instance;
            arg0 = Module1.bhu(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.bic(((global::vtkVisibleCellSelector*) arg0), ((global::vtkIdTypeArray*) arg1));
        }
        
        public unsafe void GetSelectedVertices(vtkIdTypeArray VertexPointers, vtkIdTypeArray VertexIds)
        {
            global::vtkVisibleCellSelector* arg0;
            global::vtkIdTypeArray* arg1;
            global::vtkIdTypeArray* arg2;
            System.IntPtr arg2_tmp;
            System.IntPtr arg1_tmp;
            System.IntPtr arg0_tmp;
            // VertexPointers becomes the first native argument (arg1) and VertexIds the second
            // (arg2), even though the temporary names run the other way. Both are checked before
            // the selector itself.
            arg2_tmp = ((vtkObjectBase) VertexPointers).GetNativePointer();
            arg1 = Module1.ahe(((global::vtkObjectBase*) arg2_tmp.ToPointer()));
            if (!((arg1 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            arg1_tmp = ((vtkObjectBase) VertexIds).GetNativePointer();
            arg2 = Module1.ahe(((global::vtkObjectBase*) arg1_tmp.ToPointer()));
            if (!((arg2 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            arg0_tmp = this.m_instance;
            arg0 = Module1.bhu(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Both arrays are filled in place by the native call, which receives them in the order
            // VertexPointers, VertexIds.
            Module1.bid(((global::vtkVisibleCellSelector*) arg0), ((global::vtkIdTypeArray*) arg1), ((global::vtkIdTypeArray*) arg2));
        }
        
        public unsafe vtkProp GetActorFromId(int id)
        {
            global::vtkVisibleCellSelector* arg0;
            System.IntPtr ptr0;
            global::vtkProp* tempReturn0;
            System.IntPtr tempptrReturn0;
            System.IntPtr arg0_tmp = this.m_instance;
            arg0 = Module1.bhu(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // id is a signed int and is passed through unchecked, so negative values reach native
            // code unchanged.
            tempReturn0 = Module1.bie(((global::vtkVisibleCellSelector*) arg0), ((int) id));
            ptr0 = new System.IntPtr(((void*) tempReturn0));
            tempptrReturn0 = ptr0;
            // The result is always wrapped as a plain vtkProp, never a derived wrapper type, and a
            // new managed object is created each time.
            vtkProp tempvalueReturn0 = new vtkProp(tempptrReturn0, false);
            return tempvalueReturn0;
        }
        
        public unsafe void PrintSelectedIds(vtkIdTypeArray IdsToPrint)
        {
            global::vtkVisibleCellSelector* arg0;
            global::vtkIdTypeArray* arg1;
            System.IntPtr arg1_tmp;
            System.IntPtr arg0_tmp;
            arg1_tmp = ((vtkObjectBase) IdsToPrint).GetNativePointer();
            arg1 = Module1.ahe(((global::vtkObjectBase*) arg1_tmp.ToPointer()));
            if (!((arg1 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            arg0_tmp = this.m_instance;
            arg0 = Module1.bhu(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Returns nothing to managed code; any output from this call comes from the native
            // side.
            Module1.bif(((global::vtkVisibleCellSelector*) arg0), ((global::vtkIdTypeArray*) arg1));
        }
        
        public unsafe vtkVisibleCellSelector() : 
                base(false)
        {
            bool created0 = false;
            try
            {
                System.IntPtr ptr0;
                global::vtkVisibleCellSelector* tempReturn0;
                System.IntPtr tempptrReturn0;
                // The native selector is created and attached here. created0 records success so
                // the finally block can dispose a wrapper whose setup threw.
                tempReturn0 = Module1.bhx();
                ptr0 = new System.IntPtr(((void*) tempReturn0));
                tempptrReturn0 = ptr0;
                this.SetNativePointer(tempptrReturn0);
                created0 = true;
            }
            finally
            {
                if (!created0)
                    base.Dispose(true);
            }
        }
        
        public vtkVisibleCellSelector([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Attaches an existing native pointer instead of creating one; NewInstance and
        /// SafeDownCast build their results through here.
        /// </summary>
        public vtkVisibleCellSelector(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }
        
        /// <summary>
        /// Forwards the flag untouched in both branches, since the selector wrapper holds no extra
        /// resources.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                base.Dispose(true);
            }
            else
            {
                base.Dispose(false);
            }
        }
    }
}
