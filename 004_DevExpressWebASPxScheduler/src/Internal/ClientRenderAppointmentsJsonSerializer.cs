/*
 * Builds the script and callback data that describe appointments and their on-screen view infos
 * for client-side rendering. On first render, GenerateScript writes the inherited script and then
 * one CreateAppointmentsViewInfos call. That call carries an array per AppointmentControl, and
 * each array ends with its index and a checksum. On callback, GetCallbackResult reads the client's
 * checksum tables, which are keyed by RequestCallbackKeys values. It returns a Hashtable with
 * slots 0 to 4: render items, their checksums, changed appointments, view infos and
 * recurrence-pattern appointments. Entries whose fresh checksum equals the client's are left out.
 * The override of CreateRenderItemsSerializer hands the base a ClientRenderItemsJsonSerializer
 * built on the same block and owner.
 */
using System.Collections.Generic;
using System.Collections;
using System.Text;

using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.Internal;
using DevExpress.Web.ASPxScheduler.Drawing;
using System;

namespace DevExpress.Web.ASPxScheduler.Internal {
    #region ClientRenderAppointmentsJsonSerializer
    public class ClientRenderAppointmentsJsonSerializer : AppointmentsJsonSerializerBase {
        /// <summary>
        /// ClientRenderItemsJsonSerializer registers appointment categories 0, 3 and 4. This covers
        /// the ids 3 and 0 that GetAppointmentViewInfoJson asks GetRenderItemsKeys for.
        /// </summary>
        protected override ServerItemsJsonSerializerBase CreateRenderItemsSerializer() {
            return new ClientRenderItemsJsonSerializer(AppointmentsBlock, Owner);
        }
        public ClientRenderAppointmentsJsonSerializer(AppointmentsBlock appointmentsBlock, ASPxScheduler owner)
            : base(appointmentsBlock, owner) {
        }
        /// <summary>
        /// The inherited script is appended first, and the view-info call comes after it in the
        /// same builder.
        /// </summary>
        public override void GenerateScript(StringBuilder sb, string localVarName) {
            base.GenerateScript(sb, localVarName);
            GenerateCreateViewInfosScript(sb, localVarName);            
        }
        /// <summary>
        /// Every view info goes into one JSON array and one statement. For example, localVarName
        /// "s" yields s.CreateAppointmentsViewInfos([...]); followed by a newline.
        /// </summary>
        protected void GenerateCreateViewInfosScript(StringBuilder sb, string localVarName) {
            List<object> viewInfos = GetRenderViewInfos();
            sb.AppendFormat("{0}.CreateAppointmentsViewInfos({1});\n", localVarName, HtmlConvertor.ToJSON(viewInfos));
        }
        #region ViewInfo render
        /// <summary>
        /// Index i is the position in the whole control collection, not among appointment controls
        /// only. A control that is not an AppointmentControl is skipped, but it still uses up an
        /// index, so the indexes can have gaps.
        /// </summary>
        protected List<object> GetRenderViewInfos() {
            List<object> viewInfos = new List<object>();
            for(int i = 0; i < AppointmentControls.Count; i++) {
                AppointmentControl aptControl = AppointmentControls[i] as AppointmentControl;
                if(aptControl != null) {
                    viewInfos.Add(GetViewInfoJsonWithCheckSum(aptControl, i).Json);
                }
            }
            return viewInfos;
        }
        /// <summary>
        /// The returned Json list holds the fields from GetAppointmentViewInfoJson, then the index,
        /// then the checksum; the checksum is also kept separately for comparisons.
        /// </summary>
        protected ViewInfoJsonWithCheckSum GetViewInfoJsonWithCheckSum(AppointmentControl aptControl, int index) {
            List<object> viewInfo = GetAppointmentViewInfoJson(aptControl);
            // The index is appended before the checksum is taken, so it covers the appointment's
            // view data and its position; a control moved to a new position gets a new checksum.
            viewInfo.Add(index);
            // The hash is taken before the checksum itself is appended, so it covers every field
            // plus the index.
            string checkSum = HashValueBase.CalcCollectionHashString(viewInfo);
            viewInfo.Add(checkSum);
            return new ViewInfoJsonWithCheckSum(viewInfo, checkSum);
        }
        /// <summary>
        /// The entries are positional: client id, status key, label key, appointment type, template
        /// render parameters, view-info render parameters, category 3 item keys, category 0 item
        /// keys, then the colors slot. Reordering them changes the layout and every checksum.
        /// </summary>
        protected List<object> GetAppointmentViewInfoJson(AppointmentControl aptControl) {
            List<object> viewInfo = new List<object>() { 
                AppointmentSearchHelper.GetAppointmentClientId(aptControl.Appointment),
                aptControl.Appointment.StatusKey, aptControl.Appointment.LabelKey, 
                aptControl.GetAppointmentType(),
                aptControl.GetTemplateItemsRenderParameters(), 
                aptControl.GetViewInfoRenderParameters(),
                RenderItemsSerilizer.GetRenderItemsKeys(aptControl, 3), 
                RenderItemsSerilizer.GetRenderItemsKeys(aptControl, 0)
            };
            // A null is added when the owner generates style sheets for entity styles, so the
            // array keeps the same length in both cases.
            if(!Owner.CanGenerateStyleSheetForEntityStyles())
                viewInfo.Add(GetColorsList(aptControl));
            else
                viewInfo.Add(null);
            return viewInfo;
        }
        /// <summary>
        /// Only colors that differ from their defaults are added, so an empty table means every
        /// color is the default.
        /// </summary>
        protected Hashtable GetColorsList(AppointmentControl aptControl) {
            Hashtable colors = new Hashtable();
            AppointmentViewInfo viewInfo = aptControl.ViewInfo;
            if(CustomLabelColorSet(viewInfo))
                colors["l"] = ColorUtils.ToHexColor(viewInfo.AppointmentStyle.BackColor);
            if(CustomStatusColorSet(viewInfo)) {
                System.Drawing.Color statusColor = viewInfo.StatusColor;
                colors["s"] = ColorUtils.ToHexColor(statusColor);
                // A white status color gets an extra light-gray entry under "sbb".
                if(SchedulerColorUtils.IsWhiteColor(statusColor))
                    colors["sbb"] = ColorUtils.ToHexColor(System.Drawing.Color.LightGray);
            }
            if(CustomStatusBackgroundSet(viewInfo))
                colors["sb"] = ColorUtils.ToHexColor(viewInfo.StatusBackgroundColor);
            return colors;
        }
        bool CustomLabelColorSet(AppointmentViewInfo viewInfo) {
            // This counts as custom when the style back color differs from the owner's color for
            // the appointment's label key.
            return !object.Equals(viewInfo.AppointmentStyle.BackColor, Owner.GetLabelColor(viewInfo.Appointment.LabelKey));
        }
        bool CustomStatusColorSet(AppointmentViewInfo viewInfo) {
            // This is custom when the view info's status color differs from the color its status
            // object reports.
            return !object.Equals(viewInfo.StatusColor, viewInfo.Status.GetColor());
        }
        bool CustomStatusBackgroundSet(AppointmentViewInfo viewInfo) {
            // Any status background other than the empty status's color counts as set.
            return !object.Equals(viewInfo.StatusBackgroundColor, AppointmentStatus.Empty.Color);
        }
        #endregion
        #region GetCallbackResult
        public object GetCallbackResult(Hashtable checkSums) {
            GenerateItems();
            Hashtable callbackResult = new Hashtable();
            // When checkSums is null, all four tables are empty, so the client is treated as
            // holding nothing. Lookup keys are the enum's integer values as decimal strings.
            Hashtable renderItemsCheckSums = checkSums != null ?
                (Hashtable)checkSums[((int)RequestCallbackKeys.RenderItemsCheckSums).ToString("d")] : new Hashtable();
            Hashtable clientAppointmentsCheckSums = checkSums != null ?
                (Hashtable)checkSums[((int)RequestCallbackKeys.AppointmentsCheckSums).ToString("d")] : new Hashtable();
            Hashtable clientViewInfosCheckSums = checkSums != null ?
                (Hashtable)checkSums[((int)RequestCallbackKeys.ViewInfosCheckSums).ToString("d")] : new Hashtable();

            Hashtable clientPatternAppointmentsCheckSums = checkSums != null ?
            (Hashtable)checkSums[((int)RequestCallbackKeys.PatternAppointmentsCheckSums).ToString("d")] : new Hashtable();

            callbackResult.Add(0, RenderItemsSerilizer.GetRenderItemsCallbackResult(renderItemsCheckSums));
            callbackResult.Add(1, RenderItemsSerilizer.GetRenderItemsCheckSumCallbackResult(renderItemsCheckSums));
            callbackResult.Add(2, GetAppointmentsCallbackResult(clientAppointmentsCheckSums));
            // With no client view-info checksums, the full list from GetRenderViewInfos is sent.
            // Otherwise only the view infos whose checksum changed are sent.
            callbackResult.Add(3, clientViewInfosCheckSums.Count > 0 ? GetAppointmentsViewInfosCallbackResult(clientViewInfosCheckSums) : GetRenderViewInfos());
            callbackResult.Add(4, GetPatternAppointmentsCallbackResult(clientPatternAppointmentsCheckSums));            
            return callbackResult;
        }
        /// <summary>
        /// Slot 0 holds each changed appointment's array with its checksum appended. Slot 1 lists
        /// the client id of every appointment in the sequence, including unchanged ones.
        /// </summary>
        protected object GetAppointmentsCallbackResultCore(IEnumerable<DevExpress.XtraScheduler.Appointment> appointments,
            Hashtable aptsCheckSums) {
            List<object> jsonResult = new List<object>();
            List<object> clientAppointmentIds = new List<object>();
            foreach (DevExpress.XtraScheduler.Appointment apt in appointments) {
                List<object> aptJson = AppointmentJsonConvertor.GetAppointmentJson(apt, Owner);
                // The checksum is computed over the array before the checksum is appended to it.
                string aptCheckSum = HashValueBase.CalcCollectionHashString(aptJson);

                string aptId = AppointmentSearchHelper.GetAppointmentClientId(apt);
                clientAppointmentIds.Add(aptId);

                // A null table sends every appointment. A missing id yields a null oldAptSum,
                // which compares unequal to any non-null checksum, so the appointment is sent.
                if (aptsCheckSums != null) {
                    string oldAptSum = (string)aptsCheckSums[aptId];
                    if (string.Equals(aptCheckSum, oldAptSum))
                        continue;
                }
                aptJson.Add(aptCheckSum);
                jsonResult.Add(aptJson);
            }
            return new Hashtable()
            {
                { 0, jsonResult },
                { 1, clientAppointmentIds }
            };
        }
        protected object GetAppointmentsCallbackResult(Hashtable aptsCheckSums) {
            return GetAppointmentsCallbackResultCore(this.Appointments, aptsCheckSums);
        }
        protected object GetPatternAppointmentsCallbackResult(Hashtable aptsCheckSums) {
            // The payload has the same shape as for plain appointments, but it covers the distinct
            // recurrence patterns of the current appointments.
            IEnumerable<DevExpress.XtraScheduler.Appointment> appointments = GetDistinctRecurrencePatterns(this.Appointments);
            return GetAppointmentsCallbackResultCore(appointments, aptsCheckSums);
        }
        protected object GetAppointmentsViewInfosCallbackResult(Hashtable viewInfosCheckSums) {
            List<object> jsonResult = new List<object>();

            // Only controls whose view info changed contribute an entry, because
            // GetViewInfoCallbackResult returns null for unchanged ones.
            for (int i = 0; i < AppointmentControls.Count; i++) {
                AppointmentControl aptControl = AppointmentControls[i] as AppointmentControl;
                if(aptControl != null) {
                    object viewInfo = GetViewInfoCallbackResult(aptControl, viewInfosCheckSums, i);
                    if(viewInfo != null) {
                        jsonResult.Add(viewInfo);
                    }
                }
            }
            return jsonResult;
        }
        /// <summary>
        /// The client table maps each appointment id to a list of checksums, consumed front to
        /// back. Each control of that appointment takes and removes the first remaining entry. For
        /// example, two controls with client sums [a, b] compare against a and then b. The caller's
        /// ArrayList is changed in place, so reusing the table gives different results.
        /// </summary>
        protected object GetViewInfoCallbackResult(AppointmentControl aptControl, Hashtable viewInfosCheckSums, int index) {
            ViewInfoJsonWithCheckSum viewInfo = GetViewInfoJsonWithCheckSum(aptControl, index);

            List<object> viewInfoJson = viewInfo.Json; 
            string viewInfoCheckSum = viewInfo.CheckSum;

            string aptId = AppointmentSearchHelper.GetAppointmentClientId(aptControl.Appointment);
            ArrayList oldViewInfoChecksums = viewInfosCheckSums[aptId] as ArrayList;
            bool shouldRemoveOldSum = oldViewInfoChecksums != null && oldViewInfoChecksums.Count > 0;
            if(shouldRemoveOldSum) {
                string oldViewInfoChecksum = (string)oldViewInfoChecksums[0];
                oldViewInfoChecksums.RemoveAt(0);
                if(string.Equals(viewInfoCheckSum, oldViewInfoChecksum))
                    return null;
            }
            viewInfoJson.Add(viewInfoCheckSum);
            return viewInfoJson;
        }
        #endregion
    }
    #endregion
}
