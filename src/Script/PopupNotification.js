// Shows the server's messages: ShowError(kind, message) adds the message, with its kind, to a box at the
// top right of the page; a click on the box closes it.
function ShowError(kind, message) {
    var box = document.getElementById('PopupNotification');
    if (!box) {
        box = document.createElement('div');
        box.id = 'PopupNotification';
        box.title = 'Click to close';
        box.onclick = function () { box.innerHTML = ''; box.style.display = 'none'; };
        document.body.appendChild(box);
    }
    var line = document.createElement('div');
    line.className = kind;
    line.appendChild(document.createTextNode(kind + ': ' + message));
    box.appendChild(line);
    box.style.display = 'block';
}
