// The billing page's own script: key filters, sorting the bill lines, the procedure and referring-doctor
// look-ups (page methods LoadData and LoadRefDoctor) and the hidden buttons it clicks for the user.
// Mono renders ids as ctl00_ContentPlaceHolder1_..., so controls are found by the end of their id;
// events are bound on the document so that they survive the UpdatePanel's refreshes.
function NumbersOnly(e) {
    var key = e.which || e.keyCode;
    return key < 32 || (key >= 48 && key <= 57);
}

function decimalnumbersOnly(input, e) {
    var key = e.which || e.keyCode;
    if (key === 46) return input.value.indexOf('.') < 0;
    return NumbersOnly(e);
}

// Sorts the bill lines by description, ascending, then descending on the next click; the entry row stays last.
function SortRows(icon) {
    var descending = $(icon).hasClass('asc');
    $(icon).toggleClass('asc', !descending).toggleClass('desc', descending);
    var rows = $('#tblProcedReq tr[id*=_rwSeleceted]').get();
    rows.sort(function (a, b) {
        var x = $.trim($(a).find('.BillItemDesc').text()), y = $.trim($(b).find('.BillItemDesc').text());
        return (x < y ? -1 : x > y ? 1 : 0) * (descending ? -1 : 1);
    });
    $(rows).insertBefore($('#tblProcedReq tr[id$=_trFooter]'));
}

// Asks the page method for the list of what holds the word and shows it under the input. One request at a time:
// Mono's session state can lose the session when requests of one session wait for each other.
function ShowLookup(input, method) {
    var word = input.value, list = $('#LookupList');
    if ($(input).data('word') === word) return;
    if (!list.length) list = $('<div id="LookupList"></div>').appendTo('body');
    if ($.trim(word) === '') { $(input).data('word', word); list.hide(); return; }
    if (ShowLookup.busy) { ShowLookup.waiting = { input: input, method: method }; return; }
    ShowLookup.busy = true;
    $(input).data('word', word);
    $.ajax({
        type: 'POST', url: 'LPLabBilling.aspx/' + method, contentType: 'application/json; charset=utf-8', dataType: 'json',
        data: JSON.stringify({ x: { Word: word } })
    }).done(function (result) {
        if (input.value !== word) return;
        var at = $(input).offset();
        list.html(result.d).css({ top: at.top + $(input).outerHeight(), left: at.left, minWidth: $(input).outerWidth() }).toggle(result.d !== '');
    }).always(function () {
        var next = ShowLookup.waiting;
        ShowLookup.busy = false;
        ShowLookup.waiting = null;
        if (next && document.body.contains(next.input)) ShowLookup(next.input, next.method);
    });
}

function InsertProcList(alias, desc, code, rate, slno, cpt) {
    $('[id$=_TxtProcedurelist]').val(desc);
    $('[id$=_hidFootprocedureCode]').val(code);
    $('[id$=_txtRate]').val(rate);
    $('#LookupList').hide();
    $('[id$=_txtUnits]').focus();
}

function Insertrefdoctor(name, code) {
    $('[id$=_txtRefDoctor]').val(name);
    $('[id$=_hidRefDoctor]').val(code);
    $('#LookupList').hide();
}

$(document).on('keyup', '[id$=_TxtProcedurelist]', function (e) {
    if (e.which !== 13) ShowLookup(this, 'LoadData');
});

$(document).on('keyup', '[id$=_txtRefDoctor]', function (e) {
    if (e.which !== 13) ShowLookup(this, 'LoadRefDoctor');
});

$(document).on('click', function () {
    $('#LookupList').hide();
});

// Enter submits no form; in Patient ID it searches the patient.
$(document).on('keydown', 'input[type=text]', function (e) {
    if (e.which !== 13) return;
    e.preventDefault();
    if (/_txtPatientID$/.test(this.id)) $('[id$=_btSearch]').click();
});

$(document).on('click', '[id$=_addDoctor]', function () {
    $('[id$=_AddDoctorDiv]').toggle();
});

$(document).on('click', '[id$=_btCancel]', function (e) {
    e.preventDefault();
    if (confirm('Delete this bill?')) $('[id$=_btDeleteBill]').click();
});
